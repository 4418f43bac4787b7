''' <summary>
''' Both menu items do the same thing: they show Phaser, then hide this form.
''' </summary>
Public Class Form2

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Phaser.Show()
        ' Hiding rather than closing keeps this form's instance and its state alive.
        Me.Hide()
    End Sub

    Private Sub MenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Phaser.Show()
        Me.Hide()
    End Sub
End Class
