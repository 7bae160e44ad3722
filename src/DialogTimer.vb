''' <summary>
''' Shows a settings dialog with three rows: auto on/off, an interval shown in thousandths, and a
''' backlight choice. The arrow keys and Return are turned into numeric codes for KEY_TASK, which
''' changes the selected row or the shared values on Main and then redraws every label. Labels are
''' highlighted by colour, with white on red marking the selected row. Main.Timer2 is paused while
''' the dialog is open and re-enabled on close, but only if it was running when the dialog was
''' created.
''' </summary>
Public Class DialogTimer

    ''' <summary>
    ''' Selected row, kept between 1 and 3 by wraparound in KEY_TASK; Load resets it to 1.
    ''' </summary>
    Dim selectline As Integer = 1

    ''' <summary>
    ''' Read once, when the instance is created, so it remembers whether Timer2 was running before
    ''' Load disabled it; both close paths use it to restore that state.
    ''' </summary>
    Dim OffTimer As Boolean = Main.Timer2.Enabled
    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Highlights whichever of ON or OFF matches Main.autoflg and greys the other; FLG is True only
    ''' while row 1 is selected, giving white on red instead of red on light gray.
    ''' </summary>
    Public Sub DrawOnOff(ByVal FLG As Boolean)

        Dim fc, bc As System.Drawing.Color

        If FLG = True Then
            fc = Color.White
            bc = Color.Red
        Else
            fc = Color.Red
            bc = Color.LightGray
        End If

        If Main.autoflg Then
            LabelON.ForeColor = fc
            LabelON.BackColor = bc

            LabelOFF.ForeColor = Color.Gray
            LabelOFF.BackColor = Color.LightGray
        Else

            LabelON.ForeColor = Color.Gray
            LabelON.BackColor = Color.LightGray

            LabelOFF.ForeColor = fc
            LabelOFF.BackColor = bc
        End If

    End Sub

    ''' <summary>
    ''' Greys all four labels first, so at most one is highlighted; an Index other than 30, 60, 120
    ''' or 0 leaves every label grey.
    ''' </summary>
    Public Sub DrawBackLight(ByVal FLG As Boolean, ByVal Index As Integer)

        Dim fc, bc As System.Drawing.Color

        If FLG = True Then
            fc = Color.White
            bc = Color.Red
        Else
            fc = Color.Red
            bc = Color.LightGray
        End If

        LabelBL30.ForeColor = Color.Gray
        LabelBL30.BackColor = Color.LightGray
        LabelBL60.ForeColor = Color.Gray
        LabelBL60.BackColor = Color.LightGray
        LabelBL120.ForeColor = Color.Gray
        LabelBL120.BackColor = Color.LightGray
        LabelBLON.ForeColor = Color.Gray
        LabelBLON.BackColor = Color.LightGray

        Select Case Index
            Case 30
                LabelBL30.ForeColor = fc
                LabelBL30.BackColor = bc
            Case 60
                LabelBL60.ForeColor = fc
                LabelBL60.BackColor = bc
            Case 120
                LabelBL120.ForeColor = fc
                LabelBL120.BackColor = bc
            Case 0
                LabelBLON.ForeColor = fc
                LabelBLON.BackColor = bc
        End Select

    End Sub

    Private Sub DialogTimer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Pauses the timer while the dialog is open; the close paths re-enable it only in this
        ' case.
        If OffTimer = True Then
            Main.Timer2.Enabled = False
        End If

        selectline = 1
        DrawOnOff(True)
        DrawBackLight(False, Main.VideoOffTime)

        ' The interval is divided by 1000 for display, for example 4100 becomes 4.1.
        LabelTime.Text = Val(Main.interval / 1000)
        LabelTime.BackColor = Color.Black

        Label1.Text = ""
        Label3.Text = ""
    End Sub

    ''' <summary>
    ''' Key codes from DialogTimer_KeyDown: 10 closes, 12 and 14 move the selected row (1 auto
    ''' count, 2 interval, 3 backlight) with wraparound, and 13 and 15 lower or raise its value.
    ''' </summary>
    Public Sub KEY_TASK(ByVal kb As Integer)

        If kb = 10 Then
            If OffTimer = True Then
                Main.Timer2.Enabled = True
            End If

            Me.Close()
        End If

        If kb = 12 Then
            selectline = selectline - 1
            If selectline < 1 Then
                selectline = 3
            End If
        End If

        If kb = 14 Then
            selectline = selectline + 1
            If selectline > 3 Then
                selectline = 1
            End If
        End If

        If kb = 13 Then
            Select Case selectline
                Case 1
                    If Main.autoflg = False Then
                        Main.autoflg = True
                    End If

                Case 2
                    'min
                    If Main.interval > 4100 Then
                        Main.interval = Main.interval - 100
                    End If
                Case 3
                    If Main.VideoOffTime = 0 Then
                        Main.VideoOffTime = 120
                    ElseIf Main.VideoOffTime = 120 Then
                        Main.VideoOffTime = 60
                    ElseIf Main.VideoOffTime = 60 Then
                        Main.VideoOffTime = 30
                    End If
            End Select
        End If

        If kb = 15 Then
            Select Case selectline
                Case 1
                    If Main.autoflg = True Then
                        Main.autoflg = False
                    End If

                Case 2
                    'max
                    If Main.interval < 10000 Then
                        Main.interval = Main.interval + 100
                    End If
                Case 3
                    If Main.VideoOffTime = 30 Then
                        Main.VideoOffTime = 60
                    ElseIf Main.VideoOffTime = 60 Then
                        Main.VideoOffTime = 120
                    ElseIf Main.VideoOffTime = 120 Then
                        Main.VideoOffTime = 0
                    End If
            End Select
        End If

        ' Redraws after every key, so the highlight follows selectline and any new value; the <
        ' and > marks around the time appear only while row 2 is selected.
        Select Case selectline
            Case 1
                DrawOnOff(True)
                DrawBackLight(False, Main.VideoOffTime)
                LabelTime.BackColor = Color.Black

                Label1.Text = ""
                Label3.Text = ""


            Case 2
                DrawOnOff(False)
                DrawBackLight(False, Main.VideoOffTime)
                LabelTime.BackColor = Color.Red

                Label1.Text = "<"
                Label3.Text = ">"

            Case 3
                DrawOnOff(False)
                DrawBackLight(True, Main.VideoOffTime)
                LabelTime.BackColor = Color.Black

                Label1.Text = ""
                Label3.Text = ""
        End Select

        LabelTime.Text = Val(Main.interval / 1000)
    End Sub

    ''' <summary>
    ''' Only the four arrows and Return are mapped to KEY_TASK codes; other keys do nothing.
    ''' </summary>
    Private Sub DialogTimer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
            KEY_TASK(12)
        End If

        If e.KeyCode = Keys.Down Then
            KEY_TASK(14)
        End If


        If e.KeyCode = Keys.Left Then
            KEY_TASK(13)
        End If

        If e.KeyCode = Keys.Right Then
            KEY_TASK(15)
        End If

        If e.KeyCode = Keys.Return Then
            KEY_TASK(10)
        End If
    End Sub

  
    ''' <summary>
    ''' Closing from the menu restores Timer2 the same way Return does through KEY_TASK(10).
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If OffTimer = True Then
            Main.Timer2.Enabled = True
        End If

        Me.Close()
    End Sub
End Class
