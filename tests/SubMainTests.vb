''' <summary>
''' The bonus screen, on page 1 with data1: bonus BB of 30, 45 or 60 games (ST, EX, SP).
''' </summary>
Public Class SubMainTests

    Private Shared Sub OnBonusMachine()
        Fresh()
        Forms.Main.SelectData(0) = 1
        SetConfig.ChangeData(1)
    End Sub

    <Fact>
    Public Sub BonusScreenCountsMergesAndWritesBackToMain()
        Run(Sub()
                OnBonusMachine()
                Dim m = Forms.Main
                m.B_TOTAL(0) = 100
                m.B_COUNT(0, 0) = 10
                Assert.Equal("BB⇒", m.MenuItemMode.Text)
                WhenShown(Function(f) TypeOf f Is SubMain,
                    Sub(f)
                        Dim s = DirectCast(f, SubMain)
                        Assert.Equal("MACHINE B", s.LabelTITLE.Text)
                        Assert.Equal("100", s.LabelTOTALCOUNT.Text)
                        Assert.Equal("30", s.LabelCOUNT.Text)
                        Press(s, Keys.Up)
                        Assert.Equal("EX45", s.LabelBONUS.Text)
                        Assert.Equal("45", s.LabelCOUNT.Text)
                        Press(s, Keys.Up, Keys.Up)
                        Assert.Equal("ST30", s.LabelBONUS.Text)

                        Press(s, Keys.Right, Keys.Enter, Keys.Enter, Keys.Down)
                        Assert.Equal("1", s.LabelAcount.Text)
                        Press(s, Keys.Left, Keys.Down)
                        Assert.Equal("29", s.LabelCOUNT.Text)

                        s.MenuItem2.PerformClick()
                        Assert.Equal("129", s.LabelTOTALCOUNT.Text)
                        Assert.Equal("11", s.LabelDcount.Text)
                        Assert.Equal("0", s.LabelAcount.Text)
                        Assert.Equal("30", s.LabelCOUNT.Text)

                        WhenShown(AddressOf IsMessageBox, Sub(box) Answer(box, DialogResult.OK))
                        s.MenuItem1.PerformClick()
                    End Sub)
                m.MenuItemMode.PerformClick()

                Assert.Equal(129, m.B_TOTAL(0))
                Assert.Equal(11, m.B_COUNT(0, 0))
            End Sub)
    End Sub

    <Fact>
    Public Sub BonusCountsStayWithin0To50AndTheGameCountNotBelowZero()
        Run(Sub()
                OnBonusMachine()
                Dim s = Forms.SubMain
                s.Show()
                Try
                    Press(s, Keys.Up, Keys.Up)
                    For i = 1 To 61
                        Press(s, Keys.Down)
                    Next
                    Assert.Equal("0", s.LabelCOUNT.Text)
                    ' Back from SP60 to the shorter ST30, the count and a merge stay at 0.
                    Press(s, Keys.Up)
                    Assert.Equal("ST30", s.LabelBONUS.Text)
                    Assert.Equal("0", s.LabelCOUNT.Text)
                    s.MenuItem2.PerformClick()
                    Assert.Equal("0", s.LabelTOTALCOUNT.Text)
                    Press(s, Keys.Right, Keys.Down)
                    Assert.Equal(0, s.COUNT(0))
                    For i = 1 To 51
                        Press(s, Keys.Enter)
                    Next
                    Assert.Equal(50, s.COUNT(0))
                Finally
                    s.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' data1's first bonus row runs 4.1, 4.4, 4.7, 5.0, 5.3, 5.6 from setting 1 to 6.
    ''' </summary>
    <Fact>
    Public Sub BonusEstimateTakesTheFirstStepAtOrAboveTheRate()
        Run(Sub()
                OnBonusMachine()
                Dim s = Forms.SubMain
                Dim lamps = {s.LED1_1, s.LED1_2, s.LED1_3, s.LED1_4, s.LED1_5, s.LED1_6}
                s.ALL_COUNT(0) = 10
                s.ALL_TOTAL = 46
                s.DrawText()
                Assert.Equal("2.7", s.LabelPSET1.Text)
                Assert.Equal("**....", Lit(lamps))
                s.ALL_TOTAL = 40
                s.DrawText()
                Assert.Equal("0", s.LabelPSET1.Text)
                s.ALL_TOTAL = 60
                s.DrawText()
                Assert.Equal("6", s.LabelPSET1.Text)
                Assert.Equal("******", Lit(lamps))
                s.ALL_COUNT(0) = 0
                s.DrawText()
                Assert.Equal("0", s.LabelPSET1.Text)
                Assert.Equal("......", Lit(lamps))
            End Sub)
    End Sub
End Class
