''' <summary>
''' Lets the user assign one of the configured titles to each of ten pages, storing each choice in
''' Main.SelectData by page index. Arrow and Enter keys all pass through KEY_TASK, which switches
''' between page mode and data mode. In page mode, Up and Down move the selected page row. In data
''' mode, the arrows move a focused title across a grid of two columns of seven titles each. Every
''' title move in data mode is written straight into Main.SelectData through ChangeTitle, so leaving
''' with Enter needs no commit step. DispText, NoFocus and SelectFocus repaint the page list, while
''' NoSelectTitle and SelectTitle repaint the title grid.
''' </summary>
Public Class DialogData
    Dim DAItemp As Integer
    Dim DATAtemp As Integer
    Dim InputMode As Integer '0=Page　1=Data
    ''' <summary>
    ''' Index of the red title label, 0 to 13; in page mode it mirrors the title stored for the
    ''' selected page.
    ''' </summary>
    Dim FocusTitle As Integer
    Dim ItemData As Integer
    ''' <summary>
    ''' Selected page row, kept between 0 and 9 by KEY_TASK.
    ''' </summary>
    Dim SelectPage As Integer
    Dim DispPage As Integer


    Private Sub DialogData_Load(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        ' Start in page mode on the first page; the title grid is cleared before ChangeItem loads
        ' FocusTitle from page 0's stored title.
        InputMode = 0
        NoSelectTitle()
        FocusTitle = 0
        SelectPage = 0
        DispPage = 0
        title0.Text = SetConfig.TitleN(0)
        title1.Text = SetConfig.TitleN(1)
        title2.Text = SetConfig.TitleN(2)
        title3.Text = SetConfig.TitleN(3)
        title4.Text = SetConfig.TitleN(4)
        title5.Text = SetConfig.TitleN(5)
        title6.Text = SetConfig.TitleN(6)
        title7.Text = SetConfig.TitleN(7)
        title8.Text = SetConfig.TitleN(8)
        title9.Text = SetConfig.TitleN(9)
        title10.Text = SetConfig.TitleN(10)
        title11.Text = SetConfig.TitleN(11)
        title12.Text = SetConfig.TitleN(12)
        title13.Text = SetConfig.TitleN(13)

        ChangeItem()
        DispText()

    End Sub
    ''' <summary>
    ''' Since i stays 0, rows always show pages 1 to 10, each labelled with the configured name of
    ''' the title index stored for that page, so Main.SelectData(0 to 9) must hold valid TitleN
    ''' indexes.
    ''' </summary>
    Public Sub DispText()

        Dim i As Integer

        i = 0
        Labelp1.Text = (i + 1)
        Label1.Text = SetConfig.TitleN(Main.SelectData(i))
        Labelp2.Text = (i + 2)
        Label2.Text = SetConfig.TitleN(Main.SelectData(i + 1))
        Labelp3.Text = (i + 3)
        Label3.Text = SetConfig.TitleN(Main.SelectData(i + 2))
        Labelp4.Text = (i + 4)
        Label4.Text = SetConfig.TitleN(Main.SelectData(i + 3))
        Labelp5.Text = (i + 5)
        Label5.Text = SetConfig.TitleN(Main.SelectData(i + 4))
        Labelp6.Text = (i + 6)
        Label6.Text = SetConfig.TitleN(Main.SelectData(i + 5))
        Labelp7.Text = (i + 7)
        Label7.Text = SetConfig.TitleN(Main.SelectData(i + 6))
        Labelp8.Text = (i + 8)
        Label8.Text = SetConfig.TitleN(Main.SelectData(i + 7))
        Labelp9.Text = (i + 9)
        Label9.Text = SetConfig.TitleN(Main.SelectData(i + 8))
        Labelp10.Text = (i + 10)
        Label10.Text = SetConfig.TitleN(Main.SelectData(i + 9))


    End Sub

    ''' <summary>
    ''' Resets all ten rows to black text on alternating backgrounds, odd rows PaleTurquoise and
    ''' even rows Gainsboro; ChangeItem runs this before SelectFocus to erase the previous row
    ''' highlight.
    ''' </summary>
    Public Sub NoFocus()
        Label1.ForeColor = Color.Black
        Labelp1.ForeColor = Color.Black
        Label2.ForeColor = Color.Black
        Labelp2.ForeColor = Color.Black
        Label3.ForeColor = Color.Black
        Labelp3.ForeColor = Color.Black
        Label4.ForeColor = Color.Black
        Labelp4.ForeColor = Color.Black
        Label5.ForeColor = Color.Black
        Labelp5.ForeColor = Color.Black
        Label6.ForeColor = Color.Black
        Labelp6.ForeColor = Color.Black
        Label7.ForeColor = Color.Black
        Labelp7.ForeColor = Color.Black
        Label8.ForeColor = Color.Black
        Labelp8.ForeColor = Color.Black
        Label9.ForeColor = Color.Black
        Labelp9.ForeColor = Color.Black
        Label10.ForeColor = Color.Black
        Labelp10.ForeColor = Color.Black
        Label1.BackColor = Color.PaleTurquoise
        Labelp1.BackColor = Color.PaleTurquoise
        Label2.BackColor = Color.Gainsboro
        Labelp2.BackColor = Color.Gainsboro
        Label3.BackColor = Color.PaleTurquoise
        Labelp3.BackColor = Color.PaleTurquoise
        Label4.BackColor = Color.Gainsboro
        Labelp4.BackColor = Color.Gainsboro
        Label5.BackColor = Color.PaleTurquoise
        Labelp5.BackColor = Color.PaleTurquoise
        Label6.BackColor = Color.Gainsboro
        Labelp6.BackColor = Color.Gainsboro
        Label7.BackColor = Color.PaleTurquoise
        Labelp7.BackColor = Color.PaleTurquoise
        Label8.BackColor = Color.Gainsboro
        Labelp8.BackColor = Color.Gainsboro
        Label9.BackColor = Color.PaleTurquoise
        Labelp9.BackColor = Color.PaleTurquoise
        Label10.BackColor = Color.Gainsboro
        Labelp10.BackColor = Color.Gainsboro
    End Sub
    ''' <summary>
    ''' Paints only the SelectPage row, white on red in page mode or white on gray in data mode; a
    ''' SelectPage outside 0 to 9 matches no case and leaves every row unhighlighted.
    ''' </summary>
    Public Sub SelectFocus()
        Dim cl As Color
        Dim ncolor As Color
        ncolor = Color.White
        If InputMode = 0 Then
            cl = Color.Red
        Else
            cl = Color.Gray
        End If

        Select Case SelectPage
            Case 0
                Label1.ForeColor = ncolor
                Labelp1.ForeColor = ncolor
                Label1.BackColor = cl
                Labelp1.BackColor = cl
            Case 1
                Label2.ForeColor = ncolor
                Labelp2.ForeColor = ncolor
                Label2.BackColor = cl
                Labelp2.BackColor = cl
            Case 2
                Label3.ForeColor = ncolor
                Labelp3.ForeColor = ncolor
                Label3.BackColor = cl
                Labelp3.BackColor = cl
            Case 3
                Label4.ForeColor = ncolor
                Labelp4.ForeColor = ncolor
                Label4.BackColor = cl
                Labelp4.BackColor = cl
            Case 4
                Label5.ForeColor = ncolor
                Labelp5.ForeColor = ncolor
                Label5.BackColor = cl
                Labelp5.BackColor = cl
            Case 5
                Label6.ForeColor = ncolor
                Labelp6.ForeColor = ncolor
                Label6.BackColor = cl
                Labelp6.BackColor = cl
            Case 6
                Label7.ForeColor = ncolor
                Labelp7.ForeColor = ncolor
                Label7.BackColor = cl
                Labelp7.BackColor = cl
            Case 7
                Label8.ForeColor = ncolor
                Labelp8.ForeColor = ncolor
                Label8.BackColor = cl
                Labelp8.BackColor = cl
            Case 8
                Label9.ForeColor = ncolor
                Labelp9.ForeColor = ncolor
                Label9.BackColor = cl
                Labelp9.BackColor = cl
            Case 9
                Label10.ForeColor = ncolor
                Labelp10.ForeColor = ncolor
                Label10.BackColor = cl
                Labelp10.BackColor = cl
        End Select


    End Sub
    Public Sub NoSelectTitle()
        title0.ForeColor = Color.Black
        title1.ForeColor = Color.Black
        title2.ForeColor = Color.Black
        title3.ForeColor = Color.Black
        title4.ForeColor = Color.Black
        title5.ForeColor = Color.Black
        title6.ForeColor = Color.Black
        title7.ForeColor = Color.Black
        title8.ForeColor = Color.Black
        title9.ForeColor = Color.Black
        title10.ForeColor = Color.Black
        title11.ForeColor = Color.Black
        title12.ForeColor = Color.Black
        title13.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Turns only the FocusTitle label red without clearing the others, so ChangeTitle runs
    ''' NoSelectTitle first.
    ''' </summary>
    Public Sub SelectTitle()

        Select Case FocusTitle
            Case 0
                title0.ForeColor = Color.Red
            Case 1
                title1.ForeColor = Color.Red
            Case 2
                title2.ForeColor = Color.Red
            Case 3
                title3.ForeColor = Color.Red
            Case 4
                title4.ForeColor = Color.Red
            Case 5
                title5.ForeColor = Color.Red
            Case 6
                title6.ForeColor = Color.Red
            Case 7
                title7.ForeColor = Color.Red
            Case 8
                title8.ForeColor = Color.Red
            Case 9
                title9.ForeColor = Color.Red
            Case 10
                title10.ForeColor = Color.Red
            Case 11
                title11.ForeColor = Color.Red
            Case 12
                title12.ForeColor = Color.Red
            Case 13
                title13.ForeColor = Color.Red
        End Select

    End Sub


    ''' <summary>
    ''' Runs after SelectPage changes: copies that page's stored title into FocusTitle so data mode
    ''' starts on the current choice, then repaints the row colours.
    ''' </summary>
    Public Sub ChangeItem()

        DispPage = 0

        DispText()
        FocusTitle = Main.SelectData(SelectPage)
        NoFocus()
        SelectFocus()

    End Sub

    ''' <summary>
    ''' Stores the focused title into the selected page at once, then redraws the page list and
    ''' moves the red title highlight.
    ''' </summary>
    Public Sub ChangeTitle()
        Main.SelectData(SelectPage) = FocusTitle
        DispText()
        NoSelectTitle()
        SelectTitle()

    End Sub

    ''' <summary>
    ''' kb codes come from DialogData_KeyDown: 10 Enter, 12 Up, 13 Left, 14 Down, 15 Right; one call
    ''' carries one code, so at most one branch acts.
    ''' </summary>
    Public Sub KEY_TASK(ByVal kb As Integer)

        ItemData = 0
        If InputMode = 0 Then
            ' Page mode: Up and Down step the selected page but stop at 0 and 9 rather than
            ' wrapping.
            If kb = 12 Then
                If SelectPage > 0 Then
                    SelectPage = SelectPage - 1
                    ChangeItem()
                End If
            End If
            If kb = 14 Then
                If SelectPage < 9 Then
                    SelectPage = SelectPage + 1
                    ChangeItem()
                End If
            End If
            ' Entering data mode: ChangeTitle rewrites the value the page already holds, which
            ' lights its title, and SelectFocus then turns the row gray.
            If kb = 10 Then
                InputMode = 1
                ChangeTitle()
                SelectFocus()
            End If
        Else
            ' Left and Right jump between columns by 7: from 10, Left gives 3; from 3, Right gives
            ' 10 only if DataMax is at least 10.
            If kb = 13 Then
                If FocusTitle > 6 Then
                    FocusTitle = FocusTitle - 7
                    ChangeTitle()
                End If
            End If
            If kb = 15 Then
                If FocusTitle + 7 <= SetConfig.DataMax Then
                    FocusTitle = FocusTitle + 7
                    ChangeTitle()
                End If
            End If

            ' Up and Down stay within a column: 0 and 7 are column tops and 6 and DataMax are
            ' bottoms, so Down at 6 does not move on to 7.
            If kb = 12 Then
                If (FocusTitle <> 0) And (FocusTitle <> 7) Then
                    FocusTitle = FocusTitle - 1
                    ChangeTitle()
                End If
            End If
            If kb = 14 Then
                If (FocusTitle <> 6) And (FocusTitle <> SetConfig.DataMax) Then
                    FocusTitle = FocusTitle + 1
                    ChangeTitle()
                End If
            End If

            ' Leaving data mode needs no save, since each move has already stored its title; the
            ' row returns to red.
            If kb = 10 Then
                InputMode = 0
                NoSelectTitle()
                SelectFocus()
            End If
        End If
    End Sub

    Public Sub CloseDialogData()

    End Sub

    ''' <summary>
    ''' Only the four arrow keys and Enter are forwarded to KEY_TASK; other keys do nothing.
    ''' </summary>
    Private Sub DialogData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
            KEY_TASK(12)
        End If
        If e.KeyCode = Keys.Left Then
            KEY_TASK(13)
        End If
        If e.KeyCode = Keys.Down Then
            KEY_TASK(14)
        End If
        If e.KeyCode = Keys.Right Then
            KEY_TASK(15)
        End If
        If e.KeyCode = Keys.Enter Then
            KEY_TASK(10)
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' After OK, copies FocusTitle into all ten pages; in page mode that is the selected page's
    ''' title, and in data mode it is the focused one. Only label text is refreshed, so the
    ''' highlight colours stay as they were.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim msg As String
        Dim ct As Integer
        msg = "全ページを、" & SetConfig.TitleN(FocusTitle) & " にしますか？"
        If MsgBox(msg, MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then

            For ct = 0 To 9
                Main.SelectData(ct) = FocusTitle
            Next

            DispText()
        End If
    End Sub
End Class
