' The rules that the jobs rest on: the clamps, the key bands, the power-off branches and the sounds.
Public Class RuleTests

    <Fact>
    Sub PowerButtonsStopAt1And16()
        Dim form As Phaser = StartPhaser()
        SwitchOnAt(form, 1)
        ' Lowering from 1 leaves the level at 1.
        form.powerDown.PerformClick()
        Assert.Equal(1, Level(form))
        Assert.Equal("Output Level: Light Stun", form.StatusBar1.Text)
        ' Sixteen clicks from 1 would reach 17 without the upper clamp, but the level stays at 16.
        For click As Integer = 1 To 16
            form.powerUp.PerformClick()
        Next
        Assert.Equal(16, Level(form))
        Assert.Equal("Output Level: Explosive/Disruptive", form.StatusBar1.Text)
    End Sub

    <Fact>
    Sub UpAndDownKeysJumpToTheBandEdgesFromEveryLevel()
        ' Both arrays have indexes 0 to 16. Index 0 is never set and stays 0, which matches the
        ' leading 0 in the expected arrays.
        Dim up(16), down(16) As Integer
        For start As Integer = 1 To 16
            For Each key As Keys In {Keys.Up, Keys.Down}
                ' A fresh form for each start level and key keeps one press from affecting the
                ' next.
                Dim form As Phaser = StartPhaser()
                SwitchOnAt(form, start)
                PressKey(form, key)
                If key = Keys.Up Then up(start) = Level(form) Else down(start) = Level(form)
            Next
        Next
        ' Up moves to the top of the next band: 1 to 3 go to 4, 4 and 5 go to 6, 6 to 10 go to 11,
        ' and 11 to 16 go to 16. Down uses the edges 1, 3, 5 and 10, so starting at 5 gives 6 up
        ' and 3 down.
        Assert.Equal({0, 4, 4, 4, 6, 6, 11, 11, 11, 11, 11, 16, 16, 16, 16, 16, 16}, up)
        Assert.Equal({0, 1, 1, 1, 3, 3, 5, 5, 5, 5, 5, 10, 10, 10, 10, 10, 10}, down)
    End Sub

    <Fact>
    Sub WhileOffOnlyTheKeysMoveTheLevelAndNothingFires()
        Dim form As Phaser = StartPhaser()
        ' Switched off, the Up key still moves the level from 1 to 4, but the status text is not
        ' updated.
        PressKey(form, Keys.Up)
        Assert.Equal(4, Level(form))
        Assert.Equal("Phaser Deactivated", form.StatusBar1.Text)
        form.powerUp.PerformClick()
        form.powerDown.PerformClick()
        Assert.Equal(4, Level(form))
        Assert.Equal("Phaser Deactivated", form.StatusBar1.Text)
        ' Firing while off writes nothing to standard error.
        Assert.Equal("", StandInOutput(Sub() form.fire.PerformClick()))
        Assert.Equal("Phaser Deactivated", form.StatusBar1.Text)
    End Sub

    <Fact>
    Sub FireUsesTheStunSoundUpTo3AndTheKillSoundFrom4()
        Dim form As Phaser = StartPhaser()
        SwitchOnAt(form, 3)
        Assert.Contains("/Stunsnd.wav flags 0x20000", StandInOutput(Sub() form.fire.PerformClick()))
        ' One step from 3 to 4 switches fire from the stun sound to the kill sound.
        form.powerUp.PerformClick()
        Assert.Equal("PlaySound: /Program Files/ST Apps/sounds/Killsnd.wav flags 0x20000", StandInOutput(Sub() form.fire.PerformClick()).Trim())
    End Sub

End Class
