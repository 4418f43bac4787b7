' One short test for each job of the program, through the program's own forms.
Public Class JobTests

    <Fact>
    Sub StartShowsThePhaserFormDeactivated()
        Dim seen As String = Nothing
        ' Setting the My.Forms entry to Nothing makes the next read build a new Phaser, so the
        ' Shown handler below is attached to that new instance and not to a form left from an
        ' earlier test.
        My.Forms.Phaser = Nothing
        Dim form As Phaser = My.Forms.Phaser
        ' The handler records what the user first sees and then closes the form; the test relies
        ' on that close for Phaser.Main to return.
        AddHandler form.Shown, Sub()
                                   ' The three Visible flags are joined with And, so the last
                                   ' field reads "True" only when powerDown, powerUp and fire are
                                   ' all visible.
                                   seen = form.Text & "|" & form.Menu.MenuItems(0).Text & "|" & form.Menu.MenuItems(1).Text & "|" & form.StatusBar1.Text &
                                          "|" & (form.powerDown.Visible And form.powerUp.Visible And form.fire.Visible)
                                   form.Close()
                               End Sub
        Phaser.Main()
        Assert.Equal("ST Phaser|On/Off|About|Phaser Deactivated|True", seen)
    End Sub

    <Fact>
    Sub OnOffStopsSoundTogglesPowerAndResetsTheLevel()
        Dim form As Phaser = StartPhaser()
        ' The first click switches the phaser on; the only thing written to standard error during
        ' it is expected to be a stop request.
        Dim output As String = StandInOutput(Sub() form.onOff.PerformClick())
        Assert.Equal("PlaySound: stop", output.Trim())
        Assert.Equal("Output Level: Light Stun", form.StatusBar1.Text)
        ' Raising the level to 2 before switching off shows that switching off resets it to 1
        ' rather than keeping 2.
        form.powerUp.PerformClick()
        form.onOff.PerformClick()
        Assert.Equal("Phaser Deactivated", form.StatusBar1.Text)
        Assert.Equal(1, Level(form))
    End Sub

    <Fact>
    Sub PowerUpRaisesTheLevel()
        Dim form As Phaser = StartPhaser()
        ' The level already starts at 1, so this call only switches the phaser on.
        SwitchOnAt(form, 1)
        form.powerUp.PerformClick()
        Assert.Equal("Output Level: Medium Stun", form.StatusBar1.Text)
    End Sub

    <Fact>
    Sub PowerDownLowersTheLevel()
        Dim form As Phaser = StartPhaser()
        ' One step down from 4 gives 3, which is named Heavy Stun.
        SwitchOnAt(form, 4)
        form.powerDown.PerformClick()
        Assert.Equal("Output Level: Heavy Stun", form.StatusBar1.Text)
    End Sub

    <Fact>
    Sub UpAndDownKeysJumpBandsWhileAButtonHasFocus()
        Dim form As Phaser = StartPhaser()
        SwitchOnAt(form, 1)
        ' Up from 1 jumps to 4 (Thermal Effects), and Down from 4 then drops to 3 (Heavy Stun),
        ' not back to 1.
        PressKey(form, Keys.Up)
        Assert.Equal("Output Level: Thermal Effects", form.StatusBar1.Text)
        PressKey(form, Keys.Down)
        Assert.Equal("Output Level: Heavy Stun", form.StatusBar1.Text)
    End Sub

    <Fact>
    Sub FirePlaysTheStunSoundSynchronously()
        Dim form As Phaser = StartPhaser()
        SwitchOnAt(form, 1)
        Dim output As String = StandInOutput(Sub() form.fire.PerformClick())
        Assert.Equal("PlaySound: /Program Files/ST Apps/sounds/Stunsnd.wav flags 0x20000", output.Trim())
    End Sub

    <Fact>
    Sub AboutShowsForm2AndHidesThePhaser()
        Dim form As Phaser = StartPhaser()
        SwitchOnAt(form, 3)
        ' While the phaser is hidden behind Form2, its level and status text stay as they were.
        form.help.PerformClick()
        Assert.True(My.Forms.Form2.Visible)
        Assert.False(form.Visible)
        Assert.Equal(3, Level(form))
        Assert.Equal("Output Level: Heavy Stun", form.StatusBar1.Text)
    End Sub

    <Fact>
    Sub GoAndBackBringTheSamePhaserBack()
        Dim form As Phaser = StartPhaser()
        SwitchOnAt(form, 2)
        ' Both Form2 menu items must bring back this same Phaser instance. Each round adds one
        ' level, so 2 becomes 3 and then 4, which reads Thermal Effects.
        For Each item As MenuItem In {My.Forms.Form2.MenuItem1, My.Forms.Form2.MenuItem2}
            form.help.PerformClick()
            item.PerformClick()
            Assert.Same(form, My.Forms.Phaser)
            Assert.True(form.Visible)
            Assert.False(My.Forms.Form2.Visible)
            form.powerUp.PerformClick()
        Next
        Assert.Equal("Output Level: Thermal Effects", form.StatusBar1.Text)
    End Sub

End Class
