''' <summary>
''' The dialogs behind MENU: start settings, auto count and backlight, probability table, machine
''' per page.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub StartSettingsAreEditedWithKeysAndKeypadAndCommittedByEnter()
        ' Every assertion on Main after this dialog closes reads index 1, the page chosen in the
        ' dialog, so the start, total and machine values land in slot 1 rather than slot 0.
        Run(Sub()
                Fresh()
                Dim m = Forms.Main
                ' The handler is registered before the menu click that opens the dialog, and it
                ' drives the whole dialog from inside, ending with the Enter that closes it.
                WhenShown(Function(f) TypeOf f Is DialogForm,
                    Sub(f)
                        Dim d = DirectCast(f, DialogForm)
                        ' From the first field, two Lefts and an Up leave the page field showing
                        ' 2, which Main later stores as PAGE index 1.
                        Route(d, Keys.Left, Keys.Left, Keys.Up)
                        Assert.Equal("2", d.PAGE_LabelD.Text)
                        Route(d, Keys.Right)
                        TypeKeys(d, "12")
                        Route(d, Keys.Right)
                        ' The first KT opens the on-screen keypad and the second closes it; the
                        ' digits 1, 2 and 0 in between give the start count of 120.
                        d.KT.PerformClick()
                        d.K1.PerformClick()
                        d.K2.PerformClick()
                        d.K0.PerformClick()
                        d.KT.PerformClick()
                        Assert.Equal("120", d.START_COUNT.Text)
                        ' Five Ups on the next field give the value that Main later reports as
                        ' NO_COUNT 5.
                        Route(d, Keys.Right, Keys.Up, Keys.Up, Keys.Up, Keys.Up, Keys.Up)
                        Route(d, Keys.Right, Keys.Right, Keys.Down)
                        Assert.Equal("MACHINE B", d.Label1.Text)
                        ' Main still holds 0 here, so the edits stay in the dialog until Enter
                        ' commits them.
                        Assert.Equal(0, m.START(1))
                        Route(d, Keys.Enter)
                        Assert.False(d.Visible)
                    End Sub)
                m.MenuItem3.PerformClick()

                Assert.Equal(1, m.PAGE)
                Assert.Equal(120, m.START(1))
                Assert.Equal(5, m.NO_COUNT(1))
                ' TOTAL is START plus NO_COUNT, 120 + 5 = 125, and the TOTAL_COUNT label shows the
                ' same figure.
                Assert.Equal(125, m.TOTAL(1))
                Assert.Equal(12, m.DAI(1))
                ' SelectData 1 is the machine titled MACHINE B, matching the choice made with Down
                ' in the dialog.
                Assert.Equal(1, m.SelectData(1))
                Assert.Equal("MACHINE B", m.LabelTITLE.Text)
                Assert.Equal("2", m.PAGE_Label.Text)
                Assert.Equal("125", m.TOTAL_COUNT.Text)
                Route(m, Keys.Enter)
                ' One Enter on Main adds a single count, taking 125 to 126.
                Assert.Equal(126, m.TOTAL(1))

                ' The Enter that closed the dialog leaves the next click on Touch its own.
                WhenShown(Function(f) TypeOf f Is DialogForm,
                    Sub(f)
                        Dim d = DirectCast(f, DialogForm)
                        d.KT.PerformClick()
                        ' K5 becoming visible shows that a single click on KT opened the keypad
                        ' straight away.
                        Assert.True(d.K5.Visible)
                    End Sub)
                m.MenuItem3.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetClearsOnlyTheWorkingCopiesUntilStartCommitsThem()
        Run(Sub()
                Fresh()
                Dim m = Forms.Main
                ' Values seeded into Main's slot 0 let the test tell the dialog's working copies
                ' apart from Main's own arrays.
                m.START(0) = 50
                m.DAI(0) = 3
                m.COUNT(0, 0) = 7
                WhenShown(Function(f) TypeOf f Is DialogForm,
                    Sub(f)
                        Dim d = DirectCast(f, DialogForm)
                        Route(d, Keys.Right, Keys.Right)
                        WhenShown(AddressOf IsMessageBox, Sub(box) Answer(box, DialogResult.OK))
                        ' The box raised by this Enter is answered OK, which clears the dialog's
                        ' fields while Main still keeps 50 and 7.
                        Route(d, Keys.Enter)
                        ' Once the box has closed, the dialog holds the keyboard focus again, not the disabled KT.
                        Assert.True(d.ContainsFocus)
                        Assert.Equal("0", d.START_COUNT.Text)
                        Assert.Equal("0", d.DAI_NUMBER.Text)
                        Assert.Equal(50, m.START(0))
                        Assert.Equal(7, m.COUNT(0, 0))
                        ' Cancel on the box that MenuItem1 raises leaves the dialog open, as the
                        ' focus check after it shows.
                        WhenShown(AddressOf IsMessageBox, Sub(box) Answer(box, DialogResult.Cancel))
                        d.MenuItem1.PerformClick()
                        Assert.True(d.ContainsFocus)
                        d.MenuItem2.PerformClick()
                    End Sub)
                m.MenuItem3.PerformClick()

                ' Once MenuItem2 has closed the dialog, the zeros have reached Main's start,
                ' machine number and count for page index 0.
                Assert.Equal(0, m.START(0))
                Assert.Equal(0, m.DAI(0))
                Assert.Equal(0, m.COUNT(0, 0))
            End Sub)
    End Sub

    <Fact>
    Public Sub PageFieldWrapsBetweenPagesOneAndTen()
        Run(Sub()
                Fresh()
                Dim d = Forms.DialogForm
                d.Show()
                Try
                    ' Two Lefts reach the page field; Down from page 1 wraps to 10, and the Up
                    ' below wraps 10 back to 1.
                    Press(d, Keys.Left, Keys.Left, Keys.Down)
                    Assert.Equal("10", d.PAGE_LabelD.Text)
                    Press(d, Keys.Up)
                    Assert.Equal("1", d.PAGE_LabelD.Text)
                    ' On page 2 (index 1) the digit 2 gives 12, past the last page.
                    Press(d, Keys.Up)
                    TypeKeys(d, "2")
                    Assert.Equal("1", d.PAGE_LabelD.Text)
                Finally
                    d.Close()
                End Try
            End Sub)
    End Sub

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
                        ' Right clears autoflg on Main at once, before the dialog is closed.
                        Assert.False(m.autoflg)
                        Assert.Equal(Color.Red, d.LabelOFF.BackColor)
                        Press(d, Keys.Left)

                        ' Interval: 4.1 s to 10 s in steps of 0.1 s.
                        Press(d, Keys.Down, Keys.Left)
                        Assert.Equal(4100, m.interval)
                        ' Sixty steps of 0.1 s from 4.1 s would reach 10.1 s, so a label reading
                        ' 10 shows the upper bound holds.
                        For i = 1 To 60
                            Press(d, Keys.Right)
                        Next
                        Assert.Equal("10", d.LabelTime.Text)
                        ' Fifty-six steps down from 10 s give 10 - 5.6 = 4.4 s, the 4400 ms that
                        ' Main's Timer1 uses later.
                        For i = 1 To 56
                            Press(d, Keys.Left)
                        Next
                        Assert.Equal("4.4", d.LabelTime.Text)

                        ' Backlight: always (0), 120, 60, 30 and back, stopping at either end.
                        Press(d, Keys.Down, Keys.Left, Keys.Left, Keys.Left, Keys.Left)
                        Assert.Equal(30, m.VideoOffTime)
                        ' Right walks back through 60, 120 and 0, and the fourth Right stays at 0.
                        Press(d, Keys.Right, Keys.Right, Keys.Right, Keys.Right)
                        Assert.Equal(0, m.VideoOffTime)
                        Press(d, Keys.Left, Keys.Left, Keys.Left)
                        Assert.Equal(Color.Red, d.LabelBL30.BackColor)
                        Press(d, Keys.Return)
                    End Sub)
                m.MenuItem6.PerformClick()

                ' With auto mode on, Main shows AUTO and K1 reads GO until Enter starts Timer1.
                Assert.Equal("AUTO", m.LabelAUTO.Text)
                Assert.Equal("GO", m.K1.Text)
                Assert.Equal(4400, m.Timer1.Interval)
                ' The first backlight countdown counts seconds too.
                Assert.True(m.Timer2.Enabled)
                Assert.Equal(1000, m.Timer2.Interval)

                Press(m, Keys.Enter)
                Assert.True(m.Timer1.Enabled)
                Assert.Equal("STOP", m.K1.Text)
                ' Each Timer1 tick adds one count, so three ticks give TOTAL 3.
                Tick(m.Timer1, 3)
                Assert.Equal(3, m.TOTAL(0))
                Press(m, Keys.Enter)
                Assert.False(m.Timer1.Enabled)
                ' The tick after Enter stopped the timer leaves the count at 3.
                Tick(m.Timer1, 1)
                Assert.Equal(3, m.TOTAL(0))

                ' With VideoOffTime 30 and a 1000 ms interval, 29 ticks keep the countdown running
                ' and the 30th ends it.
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

    <Fact>
    Public Sub ProbabilityTableMovesBetweenMachinesAndShowsBonusOnlyWhereThereIsOne()
        Run(Sub()
                Fresh()
                WhenShown(Function(f) TypeOf f Is ModeView,
                    Sub(f)
                        Dim v = DirectCast(f, ModeView)
                        Assert.Equal("MACHINE A", v.title.Text)
                        Assert.Equal("BONUS", v.Lab10.Text)
                        Assert.Equal("170", v.Lab11.Text)
                        Assert.Equal("127.5", v.Lab16.Text)
                        Assert.Equal("", v.updown.Text)
                        ' For MACHINE A, Down shows the 【通常時】 table, while for MACHINE B, whose
                        ' updown label shows ↓, Down reaches 【BB中】 and Up returns.
                        Press(v, Keys.Down)
                        Assert.Equal("【通常時】", v.mode.Text)

                        Press(v, Keys.Right)
                        Assert.Equal("MACHINE B", v.title.Text)
                        Assert.Equal("↓", v.updown.Text)
                        Press(v, Keys.Down)
                        Assert.Equal("【BB中】", v.mode.Text)
                        Assert.Equal("小役A", v.Lab10.Text)
                        Assert.Equal("4.1", v.Lab11.Text)
                        Assert.Equal("", v.Lab50.Text)
                        Press(v, Keys.Up)
                        Assert.Equal("【通常時】", v.mode.Text)

                        ' Left from MACHINE B shows MACHINE N and Right returns to B, so the list
                        ' is walked in both directions.
                        Press(v, Keys.Left)
                        Assert.Equal("MACHINE N", v.title.Text)
                        Press(v, Keys.Right)
                        Assert.Equal("MACHINE B", v.title.Text)
                        v.MenuItem1.PerformClick()
                    End Sub)
                Forms.Main.MenuItem8.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub MachinePerPageIsSetWithEnterArrowsEnterAndMainUsesIt()
        Run(Sub()
                Fresh()
                Dim m = Forms.Main
                WhenShown(Function(f) TypeOf f Is DialogData,
                    Sub(f)
                        Dim d = DirectCast(f, DialogData)
                        ' Label1 is marked red as the selected row when the dialog opens.
                        Assert.Equal(Color.Red, d.Label1.BackColor)
                        ' This sequence ends with page index 1 set to MACHINE I, which Main
                        ' records as SelectData 8.
                        Press(d, Keys.Down, Keys.Enter, Keys.Right, Keys.Down, Keys.Enter)
                        Assert.Equal("MACHINE I", d.Label2.Text)
                        ' Up returns to the first row, and Enter, Down, Enter move its machine one
                        ' step, which Main records as SelectData 1.
                        Press(d, Keys.Up, Keys.Enter, Keys.Down, Keys.Enter)
                        d.MenuItem1.PerformClick()
                    End Sub)
                m.MenuItem7.PerformClick()

                Assert.Equal(1, m.SelectData(0))
                Assert.Equal(8, m.SelectData(1))
                ' The title shows MACHINE B, the machine that SelectData value 1 names, as in the
                ' first test.
                Assert.Equal("MACHINE B", m.LabelTITLE.Text)
            End Sub)
    End Sub
End Class
