Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's own forms, as the program joins them through My.Forms, the way a user would.
Module PhaserDriver

    Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Declare Function dup2 Lib "libc" (ByVal oldFd As Integer, ByVal newFd As Integer) As Integer
    Declare Function close Lib "libc" (ByVal fd As Integer) As Integer

    ' A new Phaser form in My.Forms, shown, as at the program's start.
    Function StartPhaser() As Phaser
        My.Forms.Phaser = Nothing
        My.Forms.Form2 = Nothing
        My.Forms.Phaser.Show()
        Return My.Forms.Phaser
    End Function

    Function Level(ByVal form As Phaser) As Integer
        Return CInt(GetType(Phaser).GetField("powerLevel", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form))
    End Function

    ' Switches on and clicks powerUp until the level is reached.
    Sub SwitchOnAt(ByVal form As Phaser, ByVal wanted As Integer)
        form.onOff.PerformClick()
        While Level(form) < wanted
            form.powerUp.PerformClick()
        End While
    End Sub

    ' A key down as the message loop delivers it while the fire button has focus: the button's
    ' PreProcessMessage first, then, unless that took the key, the button's own handling.
    Sub PressKey(ByVal form As Phaser, ByVal key As Keys)
        form.ActiveControl = form.fire
        Dim message As Message = Message.Create(form.fire.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If Not form.fire.PreProcessMessage(message) Then
            form.fire.WindowTarget.OnMessage(message)
        End If
    End Sub

    ' What the coredll.dll stand-in writes to standard error while the action runs.
    Function StandInOutput(ByVal action As Action) As String
        Dim path As String = IO.Path.GetTempFileName()
        Using file As New IO.FileStream(path, IO.FileMode.Create)
            Dim saved As Integer = dup(2)
            dup2(file.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            Try
                action()
            Finally
                dup2(saved, 2)
                close(saved)
            End Try
        End Using
        Dim output As String = IO.File.ReadAllText(path)
        IO.File.Delete(path)
        Return output
    End Function

End Module
