''' <summary>
''' Shows one configured data set at a time as a label grid, with a normal view and an optional
''' bonus view, and lets the arrow keys switch between views and step through the data sets. On load
''' it reads the current selection from Main, pauses Main.Timer2 if it was running, and fills the
''' grid through disp_normal. ModeView_KeyDown turns arrow keys into codes for KEY_TASK, which
''' updates page and SelectData and then redraws through disp_normal or disp_bonus. Both display
''' routines read only SetConfig and overwrite every label row, so whichever runs last fully defines
''' the grid. Closing through MenuItem1 restarts the timer only when this form was the one that
''' stopped it.
''' </summary>
Public Class ModeView
    ''' <summary>
    ''' Captured when the form instance is created, before Load disables the timer, so it records
    ''' whether Main.Timer2 was running beforehand and lets the form restore that state on close.
    ''' </summary>
    Private OffTimer As Boolean = Main.Timer2.Enabled
    ''' <summary>
    ''' 0 means the normal view is shown and 1 means the bonus view is shown; KEY_TASK checks it so
    ''' up and down only act when they would change the view.
    ''' </summary>
    Private page As Integer
    ''' <summary>
    ''' Read once when the form is created, so later changes to SetConfig.DataMax are not seen while
    ''' the form is open; it is the upper bound of the 1-based range SelectData wraps within.
    ''' </summary>
    Private DataMax As Integer = SetConfig.DataMax
    ''' <summary>
    ''' Index of the data set on screen, passed as N to the SetConfig lookups; left and right keys
    ''' keep it within 1..DataMax.
    ''' </summary>
    Private SelectData As Integer
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Restarts the timer only if it was running before this form opened, so a timer that was
        ' already off stays off.
        If OffTimer = True Then
            Main.Timer2.Enabled = True
        End If


        Me.Close()
    End Sub


    Private Sub ModeView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pauses the timer while this view is open; MenuItem1_Click undoes this under the same
        ' condition.
        If OffTimer = True Then
            Main.Timer2.Enabled = False
        End If
        leftLabel.Text = "←"
        rightLabel.Text = "→"

        ' Every open starts on the normal view, at the data set Main currently has selected on its
        ' own page.
        page = 0
        SelectData = Main.SelectData(Main.PAGE)
        disp_normal(SelectData)
    End Sub

    ''' <summary>
    ''' Fills rows 1 to 7 of the grid from normal-mode entries k = 0..6 of data set N and blanks row
    ''' 8; a row whose RateEnableN flag is not 1 is blanked instead of filled, so values from an
    ''' earlier display never linger.
    ''' </summary>
    Public Sub disp_normal(ByVal N As Integer)
        title.Text = SetConfig.TitleN(N)
        mode.Text = "【通常時】"
        ' The down arrow is shown only when the data set has a bonus view, which matches the
        ' condition KEY_TASK checks before switching to it.
        If SetConfig.BonusEnableN(N) = 1 Then
            updown.Text = "↓"
        Else
            updown.Text = ""
        End If
        Dim k As Integer = 0


        ' Each row follows the same pattern: label R0 holds the item name and labels R1 to R6 hold
        ' PROBN values 0 to 5 for that item.
        If SetConfig.RateEnableN(N, k) = 1 Then
            Lab10.Text = SetConfig.ItemNameN(N, k)
            ' The "#.##" pattern rounds to at most two decimals and drops trailing zeros, so 3.456
            ' shows as "3.46", 2.5 as "2.5" and 0.5 as ".5".
            Lab11.Text = Format(SetConfig.PROBN(N, k, 0), "#.##")
            Lab12.Text = Format(SetConfig.PROBN(N, k, 1), "#.##")
            Lab13.Text = Format(SetConfig.PROBN(N, k, 2), "#.##")
            Lab14.Text = Format(SetConfig.PROBN(N, k, 3), "#.##")
            Lab15.Text = Format(SetConfig.PROBN(N, k, 4), "#.##")
            Lab16.Text = Format(SetConfig.PROBN(N, k, 5), "#.##")

        Else

            ' The whole row is blanked, including the name, so a disabled item leaves an empty
            ' line rather than a name without values.
            Lab10.Text = ""
            Lab11.Text = ""
            Lab12.Text = ""
            Lab13.Text = ""
            Lab14.Text = ""
            Lab15.Text = ""
            Lab16.Text = ""
        End If
        k = 1

        If SetConfig.RateEnableN(N, k) = 1 Then
            Lab20.Text = SetConfig.ItemNameN(N, k)
            Lab21.Text = Format(SetConfig.PROBN(N, k, 0), "#.##")
            Lab22.Text = Format(SetConfig.PROBN(N, k, 1), "#.##")
            Lab23.Text = Format(SetConfig.PROBN(N, k, 2), "#.##")
            Lab24.Text = Format(SetConfig.PROBN(N, k, 3), "#.##")
            Lab25.Text = Format(SetConfig.PROBN(N, k, 4), "#.##")
            Lab26.Text = Format(SetConfig.PROBN(N, k, 5), "#.##")

        Else

            Lab20.Text = ""
            Lab21.Text = ""
            Lab22.Text = ""
            Lab23.Text = ""
            Lab24.Text = ""
            Lab25.Text = ""
            Lab26.Text = ""
        End If
        k = 2

        If SetConfig.RateEnableN(N, k) = 1 Then
            Lab30.Text = SetConfig.ItemNameN(N, k)
            Lab31.Text = Format(SetConfig.PROBN(N, k, 0), "#.##")
            Lab32.Text = Format(SetConfig.PROBN(N, k, 1), "#.##")
            Lab33.Text = Format(SetConfig.PROBN(N, k, 2), "#.##")
            Lab34.Text = Format(SetConfig.PROBN(N, k, 3), "#.##")
            Lab35.Text = Format(SetConfig.PROBN(N, k, 4), "#.##")
            Lab36.Text = Format(SetConfig.PROBN(N, k, 5), "#.##")

        Else

            Lab30.Text = ""
            Lab31.Text = ""
            Lab32.Text = ""
            Lab33.Text = ""
            Lab34.Text = ""
            Lab35.Text = ""
            Lab36.Text = ""
        End If
        k = 3

        If SetConfig.RateEnableN(N, k) = 1 Then
            Lab40.Text = SetConfig.ItemNameN(N, k)
            Lab41.Text = Format(SetConfig.PROBN(N, k, 0), "#.##")
            Lab42.Text = Format(SetConfig.PROBN(N, k, 1), "#.##")
            Lab43.Text = Format(SetConfig.PROBN(N, k, 2), "#.##")
            Lab44.Text = Format(SetConfig.PROBN(N, k, 3), "#.##")
            Lab45.Text = Format(SetConfig.PROBN(N, k, 4), "#.##")
            Lab46.Text = Format(SetConfig.PROBN(N, k, 5), "#.##")

        Else

            Lab40.Text = ""
            Lab41.Text = ""
            Lab42.Text = ""
            Lab43.Text = ""
            Lab44.Text = ""
            Lab45.Text = ""
            Lab46.Text = ""
        End If
        k = 4

        If SetConfig.RateEnableN(N, k) = 1 Then
            Lab50.Text = SetConfig.ItemNameN(N, k)
            Lab51.Text = Format(SetConfig.PROBN(N, k, 0), "#.##")
            Lab52.Text = Format(SetConfig.PROBN(N, k, 1), "#.##")
            Lab53.Text = Format(SetConfig.PROBN(N, k, 2), "#.##")
            Lab54.Text = Format(SetConfig.PROBN(N, k, 3), "#.##")
            Lab55.Text = Format(SetConfig.PROBN(N, k, 4), "#.##")
            Lab56.Text = Format(SetConfig.PROBN(N, k, 5), "#.##")

        Else

            Lab50.Text = ""
            Lab51.Text = ""
            Lab52.Text = ""
            Lab53.Text = ""
            Lab54.Text = ""
            Lab55.Text = ""
            Lab56.Text = ""
        End If
        k = 5

        If SetConfig.RateEnableN(N, k) = 1 Then
            Lab60.Text = SetConfig.ItemNameN(N, k)
            Lab61.Text = Format(SetConfig.PROBN(N, k, 0), "#.##")
            Lab62.Text = Format(SetConfig.PROBN(N, k, 1), "#.##")
            Lab63.Text = Format(SetConfig.PROBN(N, k, 2), "#.##")
            Lab64.Text = Format(SetConfig.PROBN(N, k, 3), "#.##")
            Lab65.Text = Format(SetConfig.PROBN(N, k, 4), "#.##")
            Lab66.Text = Format(SetConfig.PROBN(N, k, 5), "#.##")

        Else

            Lab60.Text = ""
            Lab61.Text = ""
            Lab62.Text = ""
            Lab63.Text = ""
            Lab64.Text = ""
            Lab65.Text = ""
            Lab66.Text = ""
        End If
        k = 6

        If SetConfig.RateEnableN(N, k) = 1 Then
            Lab70.Text = SetConfig.ItemNameN(N, k)
            Lab71.Text = Format(SetConfig.PROBN(N, k, 0), "#.##")
            Lab72.Text = Format(SetConfig.PROBN(N, k, 1), "#.##")
            Lab73.Text = Format(SetConfig.PROBN(N, k, 2), "#.##")
            Lab74.Text = Format(SetConfig.PROBN(N, k, 3), "#.##")
            Lab75.Text = Format(SetConfig.PROBN(N, k, 4), "#.##")
            Lab76.Text = Format(SetConfig.PROBN(N, k, 5), "#.##")

        Else

            Lab70.Text = ""
            Lab71.Text = ""
            Lab72.Text = ""
            Lab73.Text = ""
            Lab74.Text = ""
            Lab75.Text = ""
            Lab76.Text = ""
        End If
        ' Normal mode never uses row 8, but it is cleared so text left by an earlier display
        ' cannot remain.
        Lab80.Text = ""
        Lab81.Text = ""
        Lab82.Text = ""
        Lab83.Text = ""
        Lab84.Text = ""
        Lab85.Text = ""
        Lab86.Text = ""

    End Sub
    ''' <summary>
    ''' Bonus counterpart of disp_normal: it fills rows 1 to 4 from the BRateEnableN, BItemNameN and
    ''' PROB2N entries k = 0..3 and blanks rows 5 to 8, so rows left over from the longer normal
    ''' view are cleared.
    ''' </summary>
    Public Sub disp_bonus(ByVal N As Integer)
        title.Text = SetConfig.TitleN(N)
        ' The mode caption wraps the data set's own bonus name, so a bonus name "X" shows as
        ' "【X中】".
        mode.Text = "【" & SetConfig.BonusNameN(N) & "中】"
        ' The up arrow tells the user that pressing up returns to the normal view.
        updown.Text = "↑"
        Dim k As Integer = 0
        If SetConfig.BRateEnableN(N, k) = 1 Then
            Lab10.Text = SetConfig.BItemNameN(N, k)
            Lab11.Text = Format(SetConfig.PROB2N(N, k, 0), "#.##")
            Lab12.Text = Format(SetConfig.PROB2N(N, k, 1), "#.##")
            Lab13.Text = Format(SetConfig.PROB2N(N, k, 2), "#.##")
            Lab14.Text = Format(SetConfig.PROB2N(N, k, 3), "#.##")
            Lab15.Text = Format(SetConfig.PROB2N(N, k, 4), "#.##")
            Lab16.Text = Format(SetConfig.PROB2N(N, k, 5), "#.##")

        Else

            Lab10.Text = ""
            Lab11.Text = ""
            Lab12.Text = ""
            Lab13.Text = ""
            Lab14.Text = ""
            Lab15.Text = ""
            Lab16.Text = ""
        End If
        k = 1

        If SetConfig.BRateEnableN(N, k) = 1 Then
            Lab20.Text = SetConfig.BItemNameN(N, k)
            Lab21.Text = Format(SetConfig.PROB2N(N, k, 0), "#.##")
            Lab22.Text = Format(SetConfig.PROB2N(N, k, 1), "#.##")
            Lab23.Text = Format(SetConfig.PROB2N(N, k, 2), "#.##")
            Lab24.Text = Format(SetConfig.PROB2N(N, k, 3), "#.##")
            Lab25.Text = Format(SetConfig.PROB2N(N, k, 4), "#.##")
            Lab26.Text = Format(SetConfig.PROB2N(N, k, 5), "#.##")

        Else

            Lab20.Text = ""
            Lab21.Text = ""
            Lab22.Text = ""
            Lab23.Text = ""
            Lab24.Text = ""
            Lab25.Text = ""
            Lab26.Text = ""
        End If
        k = 2

        If SetConfig.BRateEnableN(N, k) = 1 Then
            Lab30.Text = SetConfig.BItemNameN(N, k)
            Lab31.Text = Format(SetConfig.PROB2N(N, k, 0), "#.##")
            Lab32.Text = Format(SetConfig.PROB2N(N, k, 1), "#.##")
            Lab33.Text = Format(SetConfig.PROB2N(N, k, 2), "#.##")
            Lab34.Text = Format(SetConfig.PROB2N(N, k, 3), "#.##")
            Lab35.Text = Format(SetConfig.PROB2N(N, k, 4), "#.##")
            Lab36.Text = Format(SetConfig.PROB2N(N, k, 5), "#.##")

        Else

            Lab30.Text = ""
            Lab31.Text = ""
            Lab32.Text = ""
            Lab33.Text = ""
            Lab34.Text = ""
            Lab35.Text = ""
            Lab36.Text = ""
        End If
        k = 3

        If SetConfig.BRateEnableN(N, k) = 1 Then
            Lab40.Text = SetConfig.BItemNameN(N, k)
            Lab41.Text = Format(SetConfig.PROB2N(N, k, 0), "#.##")
            Lab42.Text = Format(SetConfig.PROB2N(N, k, 1), "#.##")
            Lab43.Text = Format(SetConfig.PROB2N(N, k, 2), "#.##")
            Lab44.Text = Format(SetConfig.PROB2N(N, k, 3), "#.##")
            Lab45.Text = Format(SetConfig.PROB2N(N, k, 4), "#.##")
            Lab46.Text = Format(SetConfig.PROB2N(N, k, 5), "#.##")

        Else

            Lab40.Text = ""
            Lab41.Text = ""
            Lab42.Text = ""
            Lab43.Text = ""
            Lab44.Text = ""
            Lab45.Text = ""
            Lab46.Text = ""
        End If
    
        ' Rows 5 to 8 are cleared here because disp_normal may have filled rows 5 to 7 just before
        ' this call.
        Lab50.Text = ""
        Lab51.Text = ""
        Lab52.Text = ""
        Lab53.Text = ""
        Lab54.Text = ""
        Lab55.Text = ""
        Lab56.Text = ""
 
        Lab60.Text = ""
        Lab61.Text = ""
        Lab62.Text = ""
        Lab63.Text = ""
        Lab64.Text = ""
        Lab65.Text = ""
        Lab66.Text = ""
     
        Lab70.Text = ""
        Lab71.Text = ""
        Lab72.Text = ""
        Lab73.Text = ""
        Lab74.Text = ""
        Lab75.Text = ""
        Lab76.Text = ""

        Lab80.Text = ""
        Lab81.Text = ""
        Lab82.Text = ""
        Lab83.Text = ""
        Lab84.Text = ""
        Lab85.Text = ""
        Lab86.Text = ""

    End Sub
    ''' <summary>
    ''' Key codes 12 to 15 stand for up, left, down and right. Any other code matches no case and
    ''' changes nothing.
    ''' </summary>
    Public Sub KEY_TASK(ByVal kb As Integer)
        Select Case kb
            Case 12 ' up
                ' Up only acts from the bonus view, so repeated presses on the normal view do not
                ' redraw it.
                If page = 1 Then
                    page = 0
                    disp_normal(SelectData)
                End If
            Case 14 ' down
                ' Down needs both the normal view and a bonus-enabled data set, so a data set
                ' without a bonus view can never reach disp_bonus.
                If page = 0 And SetConfig.BonusEnableN(SelectData) = 1 Then
                    page = 1
                    disp_bonus(SelectData)
                End If
            Case 13 ' left
                ' Stepping left wraps from the first data set to the last; with DataMax = 5,
                ' SelectData 1 becomes 0 and the check sets it to 5.
                SelectData = SelectData - 1
                If SelectData <= 0 Then
                    SelectData = DataMax
                End If
                ' Changing data sets always returns to the normal view, because the new set may
                ' have no bonus view.
                page = 0
                disp_normal(SelectData)

            Case 15 ' right
                ' Stepping right wraps from the last data set to the first; with DataMax = 5,
                ' SelectData 5 becomes 6, which exceeds DataMax, so it becomes 1.
                SelectData = SelectData + 1
                If SelectData > DataMax Then
                    SelectData = 1
                End If
                page = 0
                disp_normal(SelectData)
        End Select
    End Sub
    ''' <summary>
    ''' Maps the form's arrow keys to the codes KEY_TASK expects, so other callers can trigger the
    ''' same actions by passing codes directly.
    ''' </summary>
    Private Sub ModeView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
            KEY_TASK(12)
        ElseIf e.KeyCode = Keys.Left Then
            KEY_TASK(13)
        ElseIf e.KeyCode = Keys.Down Then
            KEY_TASK(14)
        ElseIf e.KeyCode = Keys.Right Then
            KEY_TASK(15)
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter sends code 20, which has no case in KEY_TASK, so pressing Enter currently has
            ' no effect on this form.
            KEY_TASK(20)
        End If
    End Sub
End Class
