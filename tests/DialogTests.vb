''' <summary>
''' The dialogs behind MENU: start settings, auto count and backlight, probability table, machine
''' per page.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub AutoCountAndBacklightFollowTheTimerDialog()
        Run(Sub()
                Fresh()
                Dim m = Forms.Main
                WhenShown(Function(f) TypeOf f Is DialogTimer,
                    Sub(f)
                        Dim d = DirectCast(f, DialogTimer)
                        Assert.Equal(Color.Red, d.LabelON.BackColor)
                        Press(d, Keys.Right)
                        Assert.False(m.autoflg)
                        Assert.Equal(Color.Red, d.LabelOFF.BackColor)
                        Press(d, Keys.Left)

                        ' Interval: 4.1 s to 10 s in steps of 0.1 s.
                        Press(d, Keys.Down, Keys.Left)
                        Assert.Equal(4100, m.interval)
                        For i = 1 To 60
                            Press(d, Keys.Right)
                        Next
                        Assert.Equal("10", d.LabelTime.Text)
                        For i = 1 To 56
                            Press(d, Keys.Left)
                        Next
                        Assert.Equal("4.4", d.LabelTime.Text)

                        ' Backlight: always (0), 120, 60, 30 and back, stopping at either end.
                        Press(d, Keys.Down, Keys.Left, Keys.Left, Keys.Left, Keys.Left)
                        Assert.Equal(30, m.VideoOffTime)
                        Press(d, Keys.Right, Keys.Right, Keys.Right, Keys.Right)
                        Assert.Equal(0, m.VideoOffTime)
                        Press(d, Keys.Left, Keys.Left, Keys.Left)
                        Assert.Equal(Color.Red, d.LabelBL30.BackColor)
                        Press(d, Keys.Return)
                    End Sub)
                m.MenuItem6.PerformClick()

                Assert.Equal("AUTO", m.LabelAUTO.Text)
                Assert.Equal("GO", m.K1.Text)
                Assert.Equal(4400, m.Timer1.Interval)
                ' The first backlight countdown counts seconds too.
                Assert.True(m.Timer2.Enabled)
                Assert.Equal(1000, m.Timer2.Interval)

                Press(m, Keys.Enter)
                Assert.True(m.Timer1.Enabled)
                Assert.Equal("STOP", m.K1.Text)
                Tick(m.Timer1, 3)
                Assert.Equal(3, m.TOTAL(0))
                Press(m, Keys.Enter)
                Assert.False(m.Timer1.Enabled)
                Tick(m.Timer1, 1)
                Assert.Equal(3, m.TOTAL(0))

                Tick(m.Timer2, 29)
                Assert.True(m.Timer2.Enabled)
                Tick(m.Timer2, 1)
                Assert.False(m.Timer2.Enabled)
                ' With the screen off, a key only turns it back on.
                Press(m, Keys.Enter)
                Assert.False(m.Timer1.Enabled)
                Assert.True(m.Timer2.Enabled)
            End Sub)
    End Sub
End Class
