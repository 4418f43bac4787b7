''' <summary>
''' Simulates a phaser control panel on a form. All state lives in two fields, power and powerLevel,
''' and the level is kept between 1 and 16. Every button and arrow-key handler changes those fields
''' and then calls Reload, which redraws the status text and the picture from them. The on/off
''' button toggles power and resets the level, the up and down buttons step one level, and the Up
''' and Down keys jump between text bands. Fire plays one of two wave files through PlaySound,
''' imported from coredll.dll, chosen by the current level.
''' </summary>
Public Class Phaser
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Whether the phaser is on; every handler checks it, and while it is False Reload shows only
    ''' the deactivated text and picture 0.
    ''' </summary>
    Dim power As Boolean = False
    ''' <summary>
    ''' Current output level, kept between 1 and 16. It doubles as the ImageList index that Reload
    ''' shows, so the list needs pictures 0 through 16.
    ''' </summary>
    Dim powerLevel As Integer = 1
    ''' <summary>
    ''' Zero flags; onOff_Click passes this with a null sound name.
    ''' </summary>
    Const SND_SYNC As Int32 = &H0
    Const SND_ASYNC As Int32 = &H1
    Const SND_LOOP As Int32 = &H8
    ''' <summary>
    ''' Tells PlaySound that pszSound is a file path. fire_Click passes it without SND_ASYNC, so
    ''' playback is synchronous and the form does not respond until the wave file has finished.
    ''' </summary>
    Const SND_FILENAME As Int32 = &H20000

    ''' <summary>
    ''' The string is marshalled as a pointer to a null-terminated Unicode string. hMod is always
    ''' IntPtr.Zero here because the sounds come from files, not from module resources.
    ''' </summary>
    Public Declare Function PlaySound Lib "coredll.dll" _
    (<MarshalAs(UnmanagedType.LPWStr)> ByVal pszSound As String, ByVal hMod As IntPtr, ByVal fdwSound As Int32) As Int32

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Runs the message loop on the default instance of this form, so the application lasts until
    ''' that form closes, not only while it is visible.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(My.Forms.Phaser)

    End Sub

    ''' <summary>
    ''' Callers change power or powerLevel first and then call this to redraw. The texts form bands:
    ''' 1-3 stun, 4-5 thermal, 6-10 disruptive and 11-16 explosive/disruptive, the same bands the
    ''' arrow keys jump between. A level outside 1 to 16 matches no Case and leaves the previous
    ''' display in place.
    ''' </summary>
    Sub Reload()
        If power = False Then
            StatusBar1.Text = "Phaser Deactivated"

            PictureBox1.Image = ImageList1.Images.Item(0)
        Else

            ' For example, powerLevel 7 shows "Output Level: Disruptive" with picture 7, and
            ' powerLevel 3 shows "Heavy Stun" with picture 3.
            Select Case powerLevel
                Case 1
                    StatusBar1.Text = "Output Level: Light Stun"
                    PictureBox1.Image = ImageList1.Images.Item(1)
                Case 2
                    StatusBar1.Text = "Output Level: Medium Stun"
                    PictureBox1.Image = ImageList1.Images.Item(2)
                Case 3
                    StatusBar1.Text = "Output Level: Heavy Stun"
                    PictureBox1.Image = ImageList1.Images.Item(3)
                Case 4
                    StatusBar1.Text = "Output Level: Thermal Effects"
                    PictureBox1.Image = ImageList1.Images.Item(4)
                Case 5
                    StatusBar1.Text = "Output Level: Thermal Effects"
                    PictureBox1.Image = ImageList1.Images.Item(5)
                Case 6
                    StatusBar1.Text = "Output Level: Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(6)
                Case 7
                    StatusBar1.Text = "Output Level: Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(7)
                Case 8
                    StatusBar1.Text = "Output Level: Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(8)
                Case 9
                    StatusBar1.Text = "Output Level: Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(9)
                Case 10
                    StatusBar1.Text = "Output Level: Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(10)
                Case 11
                    StatusBar1.Text = "Output Level: Explosive/Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(11)
                Case 12
                    StatusBar1.Text = "Output Level: Explosive/Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(12)
                Case 13
                    StatusBar1.Text = "Output Level: Explosive/Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(13)
                Case 14
                    StatusBar1.Text = "Output Level: Explosive/Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(14)
                Case 15
                    StatusBar1.Text = "Output Level: Explosive/Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(15)
                Case 16
                    StatusBar1.Text = "Output Level: Explosive/Disruptive"
                    PictureBox1.Image = ImageList1.Images.Item(16)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Arrow keys jump between bands instead of single steps. Up goes 1-3 to 4, 4-5 to 6, 6-10 to
    ''' 11 and 11-15 to 16. Down goes 2-3 to 1, 4-5 to 3, 6-10 to 5 and 11-16 to 10. KeyPreview is
    ''' set on the form and ProcessDialogKey lets them through, so these keys arrive even when a
    ''' button has focus. Power is not checked
    ''' here, so the level can change while off, but Reload still shows the deactivated state.
    ''' </summary>
    Sub Phaser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        If e.KeyCode = Keys.Up Then
            Select Case powerLevel
                Case 1
                    powerLevel = 4
                    Reload()
                Case 2
                    powerLevel = 4
                    Reload()
                Case 3
                    powerLevel = 4
                    Reload()
                Case 4
                    powerLevel = 6
                    Reload()
                Case 5
                    powerLevel = 6
                    Reload()
                Case 6
                    powerLevel = 11
                    Reload()
                Case 7
                    powerLevel = 11
                    Reload()
                Case 8
                    powerLevel = 11
                    Reload()
                Case 9
                    powerLevel = 11
                    Reload()
                Case 10
                    powerLevel = 11
                    Reload()
                Case 11
                    powerLevel = 16
                    Reload()
                Case 12
                    powerLevel = 16
                    Reload()
                Case 13
                    powerLevel = 16
                    Reload()
                Case 14
                    powerLevel = 16
                    Reload()
                Case 15
                    powerLevel = 16
                    Reload()
                Case 16
                    ' Already at the top, so the level stays 16 and the display is only redrawn.
                    Reload()
            End Select
        End If
        If e.KeyCode = Keys.Down Then
            Select Case powerLevel
                Case 1
                    ' Already at the bottom, so the level stays 1 and the display is only redrawn.
                    Reload()
                Case 2
                    powerLevel = 1
                    Reload()
                Case 3
                    powerLevel = 1
                    Reload()
                Case 4
                    powerLevel = 3
                    Reload()
                Case 5
                    powerLevel = 3
                    Reload()
                Case 6
                    powerLevel = 5
                    Reload()
                Case 7
                    powerLevel = 5
                    Reload()
                Case 8
                    powerLevel = 5
                    Reload()
                Case 9
                    powerLevel = 5
                    Reload()
                Case 10
                    powerLevel = 5
                    Reload()
                Case 11
                    powerLevel = 10
                    Reload()
                Case 12
                    powerLevel = 10
                    Reload()
                Case 13
                    powerLevel = 10
                    Reload()
                Case 14
                    powerLevel = 10
                    Reload()
                Case 15
                    powerLevel = 10
                    Reload()
                Case 16
                    powerLevel = 10
                    Reload()
            End Select
        End If
        If e.KeyCode = Keys.Left Then

        End If
        If e.KeyCode = Keys.Right Then

        End If
        If e.KeyCode = Keys.Enter Then

        End If

    End Sub

    ' Up and Down are not used to move the focus, so that they reach Phaser_KeyDown.
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Up Or keyData = Keys.Down Then Return False
        Return MyBase.ProcessDialogKey(keyData)
    End Function


    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Sub onOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles onOff.Click
        ' A null sound name stops any sound still playing before power is toggled.
        PlaySound(Nothing, System.IntPtr.Zero, SND_SYNC)

        If power = False Then
            power = True

        Else : power = False
        End If
        ' The level returns to 1 on every toggle, both when switching on and when switching off,
        ' so the phaser always starts at Light Stun.
        powerLevel = 1
        Reload()
    End Sub

    Sub help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles help.Click
        ' Shows the default Form2 and only hides this form. This form runs the message loop, so
        ' closing it instead would end the application.
        Form2.Show()
        Me.Hide()
    End Sub

    Private Sub powerDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles powerDown.Click

        ' While off, this sets the same text that Reload then writes, and the level is left
        ' unchanged.
        If power = False Then
            StatusBar1.Text = "Phaser Deactivated"
        Else
            ' Steps down one level and stops at 1. For example, 2 goes to 1, and 1 stays 1.
            If powerLevel > 1 Then
                powerLevel = powerLevel - 1
            End If

        End If
        Reload()
    End Sub

    Private Sub powerUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles powerUp.Click


        If power = False Then
            StatusBar1.Text = "Phaser Deactivated"
        Else
            ' Steps up one level and stops at 16, the last level Reload handles. For example, 15
            ' goes to 16, and 16 stays 16.
            If powerLevel < 16 Then
                powerLevel = powerLevel + 1
            End If
        End If
        Reload()
    End Sub

    Private Sub fire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles fire.Click

        ' Unlike the other handlers, this does not call Reload, so the status text set here stays
        ' until the next redraw.
        If power = False Then
            StatusBar1.Text = "Phaser Deactivated"
        Else

            ' Levels 1 to 3, the stun band, play the stun file, and levels 4 to 16 play the other
            ' file. Both paths are absolute on the device's file system.
            If powerLevel < 4 Then
                PlaySound("/Program Files/ST Apps/sounds/Stunsnd.wav", System.IntPtr.Zero, SND_FILENAME)
            Else
                PlaySound("/Program Files/ST Apps/sounds/Killsnd.wav", System.IntPtr.Zero, SND_FILENAME)
            End If
        End If

    End Sub
End Class
