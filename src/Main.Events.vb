' Runs the main counter form: it draws the per-page counts and rates, turns key presses into
' KEY_TASK codes, saves and loads all ten pages as a comma-separated file, and switches the
' display off after an idle period. Timer1 drives auto-run and sends a dummy key each tick. Timer2
' counts idle seconds until the screen is turned off. Timer3 counts down to a one-shot save. Key
' presses and most menu handlers reset VideoTimerCount. OpenDialog stays True while a modal dialog
' is open, which stops Timer1 from restarting the idle countdown.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "public"
    ''' <summary>
    ''' Power states written into the power-state byte of the buffer that VideoPowerOff and
    ''' VideoPowerOn send to ExtEscape.
    ''' </summary>
    Public Enum VideoPowerState
        VideoPowerOn = 1
        VideoPowerStandBy = 2
        VideoPowerSuspend = 3
        VideoPowerOff = 4
    End Enum

#End Region


#Region "Variable"

#End Region

    ''' <summary>
    ''' Refreshes every label for the current PAGE from the shared count arrays. It calls CalcRate
    ''' first so that MixRate and KoyakuRate are current before they are formatted.
    ''' </summary>
    Public Sub DrawText()
        '================================
        ' テキスト描画
        '================================
        CalcRate()
        TOTAL_COUNT.Text = TOTAL(PAGE)
        ACOUNT.Text = COUNT(PAGE, 0)
        BCOUNT.Text = COUNT(PAGE, 1)
        CCOUNT.Text = COUNT(PAGE, 2)
        NOCOUNT.Text = NO_COUNT(PAGE)
        DCOUNT.Text = COUNT(PAGE, 3)
        ECOUNT.Text = COUNT(PAGE, 4)
        FCOUNT.Text = COUNT(PAGE, 5)

        ' The literal "1/ " prefix makes a mix rate read as one-in-N. With the "0.#" pattern, 99.6
        ' shows as "1/ 99.6" and 256 shows as "1/ 256", because an empty optional digit also drops
        ' the decimal point. A RateEnable entry of 0 shows " -" instead.
        If RateEnable(0) = 0 Then LabelMix1Rate.Text = " -" Else LabelMix1Rate.Text = Format(MixRate(PAGE, 0), "1/ 0.#")
        If RateEnable(1) = 0 Then LabelMix2Rate.Text = " -" Else LabelMix2Rate.Text = Format(MixRate(PAGE, 1), "1/ 0.#")
        If RateEnable(2) = 0 Then LabelMix3Rate.Text = " -" Else LabelMix3Rate.Text = Format(MixRate(PAGE, 2), "1/ 0.#")
        If RateEnable(3) = 0 Then LabelMix4Rate.Text = " -" Else LabelMix4Rate.Text = Format(MixRate(PAGE, 3), "1/ 0.#")
        If RateEnable(4) = 0 Then LabelMix5Rate.Text = " -" Else LabelMix5Rate.Text = Format(MixRate(PAGE, 4), "1/ 0.#")
        If RateEnable(5) = 0 Then LabelMix6Rate.Text = " -" Else LabelMix6Rate.Text = Format(MixRate(PAGE, 5), "1/ 0.#")
        If RateEnable(6) = 0 Then LabelMix7Rate.Text = " -" Else LabelMix7Rate.Text = Format(MixRate(PAGE, 6), "1/ 0.#")

        ARate.Text = Format(KoyakuRate(PAGE, 0), "0.##")
        BRate.Text = Format(KoyakuRate(PAGE, 1), "0.##")
        CRate.Text = Format(KoyakuRate(PAGE, 2), "0.##")
        ' The D, E and F rates get one decimal place, while A, B and C above get two.
        DRate.Text = Format(KoyakuRate(PAGE, 3), "0.#")
        ERate.Text = Format(KoyakuRate(PAGE, 4), "0.#")
        FRate.Text = Format(KoyakuRate(PAGE, 5), "0.#")

        ' Each caption is the key label followed by that item's step value. The A–F labels use
        ' CountStep 1–3 and 5–7, and CountStep(0) is read separately for K1 below.
        LabelA.Text = KeyLabel(0) & CountStep(1)
        LabelB.Text = KeyLabel(1) & CountStep(2)
        LabelC.Text = KeyLabel(2) & CountStep(3)
        LabelD.Text = KeyLabel(3) & CountStep(5)
        LabelE.Text = KeyLabel(4) & CountStep(6)
        LabelF.Text = KeyLabel(5) & CountStep(7)

        'GAME / STOP モード
        PrejudgeMode()

        ' AUTO / MANU モード
        If autoflg And autoRun Then
            ' STOP (red) shows only while auto mode is set and auto-run is running. Otherwise GO
            ' (lime) shows when the step counter is 0, and the step number shows in black.
            K1.ForeColor = Color.Red
            K1.Text = "STOP"
        ElseIf CountStep(0) = 0 Then
            K1.ForeColor = Color.Lime
            K1.Text = "GO"
        Else
            K1.ForeColor = Color.Black
            K1.Text = CountStep(0)
        End If

    End Sub

    ''' <summary>
    ''' Maps digit keys to KEY_TASK 0–9 by subtracting the code of "0" (48); for example, "7" (55)
    ''' becomes KEY_TASK(7). Backspace (code 8) becomes KEY_TASK(11), and every other character is
    ''' ignored.
    ''' </summary>
    Private Sub Main_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim c As String = e.KeyChar
        If "0" <= c And c <= "9" Then
            KEY_TASK(Asc(c) - 48)
        ElseIf Asc(c) = 8 Then
            KEY_TASK(11)
        End If
    End Sub

    Private Sub Main_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Down-arrow is handled on release. KeyDown only sets KeyDownFlg, so KEY_TASK(14) fires
        ' once per press even when holding the key sends repeated KeyDown events.
        If KeyDownFlg Then
            KEY_TASK(14)
            KeyDownFlg = False
        End If
    End Sub

    Private Sub Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyClickState is set for every key, including the dummy key sent by Timer1.
        KeyClickState = True
        ' Keys.MButton is key code 4, the code DummyClick sends, so that event neither wakes the
        ' screen nor resets the idle count.
        If e.KeyCode <> Keys.MButton Then
            ' While the screen is off, the first real key press only wakes it and restarts the
            ' idle timer. Exit Sub stops that key from also being handled as input.
            If Not VideoSwitch Then
                VideoPowerOn()
                VideoSwitch = True
                If VideoOffTime > 0 Then
                    StartVideoTimer()
                End If
                Exit Sub
            End If
            ' Any real key press restarts the idle count, so the screen stays on while the user is
            ' typing.
            VideoTimerCount = 0
        End If

        If e.KeyCode = Keys.Up Then
            KEY_TASK(12)
        ElseIf e.KeyCode = Keys.Left Then
            KEY_TASK(13)
        ElseIf e.KeyCode = Keys.Down Then
            KeyDownFlg = True
        ElseIf e.KeyCode = Keys.Right Then
            KEY_TASK(15)
        ElseIf e.KeyCode = Keys.Enter Then
            KEY_TASK(20)
        End If
    End Sub

    ''' <summary>
    ''' フォーカス処理
    ''' </summary>
    Public Sub NoFocus()
        '================================
        ' 全てのフォーカスを外せ
        '================================
        TOTAL_COUNT.BackColor = Color.Black
        ' Clears every count highlight. SelectFocus only paints one item, so callers run this
        ' first to leave just one field highlighted.
        ACOUNT.BackColor = Color.Black
        BCOUNT.BackColor = Color.Black
        CCOUNT.BackColor = Color.Black
        DCOUNT.BackColor = Color.Black
        ECOUNT.BackColor = Color.Black
        FCOUNT.BackColor = Color.Black
        NOCOUNT.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Highlights the field chosen by FocusItem: 0 is the total, 1–3 are A–C, 4 is the no-count
    ''' field, 5–7 are D–F and 8 is the page label. Any other value paints nothing.
    ''' </summary>
    Public Sub SelectFocus()
        '================================
        ' フォーカス処理
        '================================
        Select Case FocusItem
            Case 0
                ' When GameInputMode is not 0, the total field shows DimGray instead of red.
                If GameInputMode = 0 Then
                    TOTAL_COUNT.BackColor = Color.Red
                Else
                    TOTAL_COUNT.BackColor = Color.DimGray
                End If
            Case 1
                ACOUNT.BackColor = Color.Red
            Case 2
                BCOUNT.BackColor = Color.Red
            Case 3
                CCOUNT.BackColor = Color.Red
            Case 4
                NOCOUNT.BackColor = Color.Red
            Case 5
                DCOUNT.BackColor = Color.Red
            Case 6
                ECOUNT.BackColor = Color.Red
            Case 7
                FCOUNT.BackColor = Color.Red
            Case 8
                PAGE_Label.BackColor = Color.Red
        End Select
    End Sub

    ''' <summary>
    ''' IME制御（2つあるよ）
    ''' </summary>

    Private Sub changeImeModeNum()
        ' Closes the IME on the form's input context so that typed keys arrive as plain digits.
        ' The context is released in Finally even if the set call throws.
        Dim hIMC As IntPtr = ImmGetContext(Me.Handle)
        Try
            ImmSetOpenStatus(hIMC, 0)
        Finally
            ImmReleaseContext(Me.Handle, hIMC)
        End Try
    End Sub

    ''' <summary>
    ''' IMEの状態をもとに戻す
    ''' </summary>
    Private Sub restoreImeMode()
        Dim hIMC As IntPtr = ImmGetContext(Me.Handle)
        Try
            ' Passes -1, which is a nonzero BOOL, to reopen the IME that changeImeModeNum closed.
            ImmSetOpenStatus(hIMC, -1)
        Finally
            ImmReleaseContext(Me.Handle, hIMC)
        End Try
    End Sub


    ''' <summary>
    ''' Runs once per Timer1 interval. In auto mode MenuItem6 sets that interval from interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '----------------------------------------------------
        ' オートラン処理
        '----------------------------------------------------
        Call DummyClick()

        ' オートラン実行中？
        If autoRun Then
            ' Auto-run adds one game per tick to the current page and stops adding once TOTAL
            ' reaches 10000.
            If TOTAL(PAGE) < 10000 Then
                TOTAL(PAGE) += 1
                Call DrawText()
            End If
        End If

        ' Re-arms the idle countdown once it has stopped, for example after the screen went off
        ' and was woken. This is skipped while a dialog is open.
        If Not OpenDialog And VideoOffTime > 0 Then
            If Timer2.Enabled = False Then
                Call StartVideoTimer()
            End If
        End If

    End Sub

#Region "データ保存処理"

    ''' <summary>
    ''' Overwrites the data file (append is False) in Shift-JIS with one line per page for pages
    ''' 0–9. Each line has 14 comma-separated integers, and ReadData reads them back by position, so
    ''' the two field orders must stay in step.
    ''' </summary>
    Public Sub SaveData()
        '------------------------------------
        ' データセーブ
        '------------------------------------
        Try
            ' Any I/O error is shown in a message box instead of being thrown to the caller.
            Using writer As New IO.StreamWriter(DataFileName,  _
                    False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            For i As Integer = 0 To 9
                writer.Write(DAI(i).ToString)
                writer.Write(",")
                writer.Write(START(i).ToString)
                writer.Write(",")
                writer.Write(NO_COUNT(i).ToString)
                writer.Write(",")
                writer.Write(COUNT(i, 3).ToString)
                writer.Write(",")
                writer.Write(COUNT(i, 4).ToString)
                writer.Write(",")
                writer.Write(TOTAL(i).ToString)
                writer.Write(",")
                writer.Write(COUNT(i, 0).ToString)
                writer.Write(",")
                writer.Write(COUNT(i, 1).ToString)
                writer.Write(",")
                writer.Write(COUNT(i, 2).ToString)
                writer.Write(",")

                writer.Write(B_TOTAL(i).ToString)
                writer.Write(",")
                writer.Write(B_COUNT(i, 0).ToString)
                writer.Write(",")
                writer.Write(B_COUNT(i, 1).ToString)
                writer.Write(",")
                writer.Write(B_COUNT(i, 2).ToString)
                writer.Write(",")
                ' SelectData is the last field and WriteLine ends the page's record. ReadData
                ' expects it at index 13.
                writer.WriteLine(SelectData(i).ToString)
            Next
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Reads the file written by SaveData, filling page 0 from the first line, page 1 from the
    ''' second, and so on. If any line fails to parse, reading stops with a message, and the pages
    ''' already read keep their new values.
    ''' </summary>
    Public Sub ReadData()
        Dim dataList As String()
        Dim lineText As String
        '------------------------------------
        ' データ読み込み
        '------------------------------------
        If System.IO.File.Exists(DataFileName) = True Then
            ' 存在する？

            Dim reader As New IO.StreamReader(DataFileName,  _
                   System.Text.Encoding.GetEncoding("Shift-JIS"))

            lineText = reader.ReadLine

            Try
                Dim cnt As Integer = 0
                While Not IsNothing(lineText)
                    dataList = lineText.Split(","c)
                    ' Index 0–13 here mirrors the write order in SaveData; for example, field 5 is
                    ' TOTAL and fields 6–8 are COUNT columns 0–2.
                    DAI(cnt) = Integer.Parse(dataList(0))
                    START(cnt) = Integer.Parse(dataList(1))
                    NO_COUNT(cnt) = Integer.Parse(dataList(2))
                    COUNT(cnt, 3) = Integer.Parse(dataList(3))
                    COUNT(cnt, 4) = Integer.Parse(dataList(4))
                    TOTAL(cnt) = Integer.Parse(dataList(5))
                    COUNT(cnt, 0) = Integer.Parse(dataList(6))
                    COUNT(cnt, 1) = Integer.Parse(dataList(7))
                    COUNT(cnt, 2) = Integer.Parse(dataList(8))
                    B_TOTAL(cnt) = Integer.Parse(dataList(9))
                    B_COUNT(cnt, 0) = Integer.Parse(dataList(10))
                    B_COUNT(cnt, 1) = Integer.Parse(dataList(11))
                    B_COUNT(cnt, 2) = Integer.Parse(dataList(12))
                    SelectData(cnt) = Integer.Parse(dataList(13))

                    lineText = reader.ReadLine
                    cnt += 1
                End While

            Catch ex As Exception
                MsgBox("ファイルが読めません", , "読み込みエラー")
            Finally
                ' The reader is closed in Finally whether the loop ends normally or on a parse
                ' error.
                reader.Close()
            End Try
        Else
            ' When the file is missing, the arrays are left unchanged and only a message is shown.
            MsgBox("ファイルがありません", , "読み込みエラー")
        End If

    End Sub

#End Region

    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        '----------------------------------------------------
        ' メニュー / 設定指数変更
        '----------------------------------------------------
        Me.VideoTimerCount = 0
        ' OpenDialog is held True for the whole modal dialog so that Timer1 does not restart the
        ' idle countdown meanwhile. DispCount runs after the dialog closes so that changed
        ' settings show at once.
        OpenDialog = True
        DialogForm.ShowDialog()
        OpenDialog = False
        Call DispCount()
        ' The idle count is reset again after the dialog, so the full idle period starts from when
        ' it closes.
        Me.VideoTimerCount = 0
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        '----------------------------------------------------
        ' ゲームモード設定
        '----------------------------------------------------
        OpenDialog = True
        ModeView.ShowDialog()
        Me.VideoTimerCount = 0
        OpenDialog = False
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        '----------------------------------------------------
        ' バージョン情報
        '----------------------------------------------------
        Me.VideoTimerCount = 0
        MsgBox(Version, , "Version")
        Me.VideoTimerCount = 0
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        '----------------------------------------------------
        ' オートラン設定
        '----------------------------------------------------
        OpenDialog = True
        ' autoflg is preset to True before the dialog, and the branch below reads it after the
        ' dialog closes. The value the dialog leaves decides between AUTO and GAME.
        autoflg = True
        DialogTimer.ShowDialog()
        OpenDialog = False
        Me.VideoTimerCount = 0
        If VideoOffTime > 0 Then
            StartVideoTimer()
        End If

        ' Either mode starts with auto-run stopped. In AUTO, K1 then shows GO because CountStep(0)
        ' is set to 0 before DrawText.
        autoRun = False

        'モード定義
        If autoflg = True Then
            '自動ラン設定を押された時
            '表示を AUTO変更
            LabelAUTO.ForeColor = Color.White
            LabelAUTO.Text = "AUTO"
            ' 自動更新のインターバルを設定
            Timer1.Interval = interval
            '済み計算実行
            CountStep(0) = 0
            Call DrawText()
        Else
            '手動ラン設定を押された時
            '表示を GAME変更
            LabelAUTO.ForeColor = Color.Black
            LabelAUTO.Text = "GAME"
            ' GAME mode starts the step counter at 1 and shows it on K1 directly instead of
            ' redrawing everything.
            CountStep(0) = 1
            K1.ForeColor = Color.Black
            K1.Text = 1
        End If

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        '----------------------------------------------------
        ' メニュー / 設定指数変更
        '----------------------------------------------------
        Me.VideoTimerCount = 0
        OpenDialog = True
        DialogData.ShowDialog()
        OpenDialog = False
        ' データ変更
        Call SetConfig.ChangeData(SelectData(PAGE))
        Me.VideoTimerCount = 0
    End Sub

    ''' <summary>
    ''' Turns the display off through ExtEscape with the SETPOWERMANAGEMENT escape on the screen DC
    ''' from GetDC(IntPtr.Zero). The DC is released afterwards. Apart from its power-state byte,
    ''' this buffer is the same as the one in VideoPowerOn.
    ''' </summary>
    Public Shared Sub VideoPowerOff()
        Dim hdc As IntPtr
        hdc = GetDC(IntPtr.Zero)
        Dim inData(12) As Byte
        inData(0) = &HC               '構造体のサイズ
        inData(1) = 0                  'その他の部分なので0
        inData(2) = 0
        inData(3) = 0
        inData(4) = &H1               'マジックナンバー。必ず0x01 
        inData(5) = 0                  'それ以外の部分は0x00 
        inData(6) = 0
        inData(7) = 0
        inData(8) = VideoPowerState.VideoPowerOff 'ここが電源状態
        inData(9) = 0
        inData(10) = 0
        inData(11) = 0
        inData(12) = 0
        ExtEscape(hdc, SETPOWERMANAGEMENT, 12, inData, 0, IntPtr.Zero)
        ReleaseDC(IntPtr.Zero, hdc)
    End Sub

    ''' <summary>
    ''' Same call as VideoPowerOff with the power-state byte set to on. KeyDown uses it to wake the
    ''' screen.
    ''' </summary>
    Public Shared Sub VideoPowerOn()
        Dim hdc As IntPtr
        hdc = GetDC(IntPtr.Zero)
        Dim inData(12) As Byte
        inData(0) = &HC               '構造体のサイズ
        inData(1) = 0                  'その他の部分なので0
        inData(2) = 0
        inData(3) = 0
        inData(4) = &H1               'マジックナンバー。必ず0x01 
        inData(5) = 0                  'それ以外の部分は0x00 
        inData(6) = 0
        inData(7) = 0
        inData(8) = VideoPowerState.VideoPowerOn 'ここが電源状態
        inData(9) = 0
        inData(10) = 0
        inData(11) = 0
        inData(12) = 0
        ExtEscape(hdc, SETPOWERMANAGEMENT, 12, inData, 0, IntPtr.Zero)
        ReleaseDC(IntPtr.Zero, hdc)
    End Sub

    ''' <summary>
    ''' Ticks once a second, as set by StartVideoTimer. For example, with VideoOffTime = 300 the
    ''' screen goes off after 300 ticks with no reset, about five minutes. The timer then stops
    ''' itself and clears VideoSwitch so that the next key wakes the screen.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        '----------------------------------------------------
        ' Video Power Off End
        '----------------------------------------------------

        VideoTimerCount = VideoTimerCount + 1
        If VideoTimerCount >= VideoOffTime Then
            Timer2.Enabled = False
            VideoSwitch = False
            VideoPowerOff()
        End If

    End Sub

    ''' <summary>
    ''' Restarts the idle count from zero and runs Timer2 at one tick per second, so VideoOffTime
    ''' counts seconds.
    ''' </summary>
    Public Sub StartVideoTimer()
        Me.VideoTimerCount = 0
        Timer2.Interval = 1000
        Timer2.Enabled = True
    End Sub

#Region "レジストリ処理"

    ''' <summary>
    ''' Opens the application's key under HKEY_CURRENT_USER for writing, or creates it if it does
    ''' not exist. It then stores the three integers under the names Version, Stat and Temp.
    ''' </summary>
    Public Sub WriteReg(ByVal regkey1 As Integer, ByVal regkey2 As Integer, ByVal regkey3 As Integer)
        '----------------------------------------------------
        ' レジストリ書き込み
        '----------------------------------------------------

        ' レジストリのオープン
        Dim key As RegistryKey
        key = Registry.CurrentUser.OpenSubKey("Software\TORVEREL\ultra", True)

        ' レジストリがない？
        If key Is Nothing Then
            ' 作成
            key = Registry.CurrentUser.CreateSubKey("Software\TORVEREL\ultra")
        End If

        ' 書き込み
        key.SetValue("Version", regkey1)
        key.SetValue("Stat", regkey2)
        key.SetValue("Temp", regkey3)

        ' クローズ
        key.Close()
    End Sub

    ''' <summary>
    ''' Returns 0 when the key does not exist. Otherwise each GetValue overwrites data in turn, so
    ''' the caller gets the Version value, or 0 if that value is absent.
    ''' </summary>
    Public Function ReadReg() As Integer
        '----------------------------------------------------
        ' レジストリから読み込み
        '----------------------------------------------------
        Dim data As Integer = 0
        ' レジストリのオープン
        Dim key As RegistryKey

        key = Registry.CurrentUser.OpenSubKey("Software\TORVEREL\ultra", False)

        'レジストリがないのかな？
        If key Is Nothing Then
            Return data
        End If
        data = key.GetValue("Stat", 0)
        data = key.GetValue("Temp", 0)
        data = key.GetValue("Version", 0)
        key.Close()
        Return data
    End Function

#End Region

    Public Sub DummyClick()
        ' Sends a synthetic middle-button key event, which arrives in Main_KeyDown with KeyCode
        ' MButton. Timer1 calls this on every tick.
        keybd_event(VK_MBUTTON, 0, KEYEVENTF_SILENT, 0)
    End Sub

    ''' <summary>
    ''' Counts Savetimer down by one per tick. When it reaches zero or below, the timer disables
    ''' itself and saves once, so another save needs the timer re-enabled and Savetimer refilled.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        '----------------------------------------------------
        ' 定期保存処理
        '----------------------------------------------------
        Savetimer -= 1
        If Savetimer <= 0 Then
            Timer3.Enabled = False
            'save
            Call SaveData()
        End If

    End Sub

    Private Sub MenuItem1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Popup
        ' Opening the menu counts as activity for the screen idle timer.
        Me.VideoTimerCount = 0
    End Sub

    ''' <summary>
    ''' Leaves page-change mode and re-enables the menus that entering it disabled. It restores the
    ''' focus saved in TempFocus, then returns the page label to gray because SelectFocus does not
    ''' clear it.
    ''' </summary>
    Public Sub ExitPageChange()
        PageChangeMode = 0
        MenuItem1.Enabled = True
        MenuItemMode.Enabled = True
        FocusItem = TempFocus
        Call SelectFocus()
        PAGE_Label.BackColor = Color.Gray
    End Sub

    Private Sub MenuItemPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemPage.Click
        Me.VideoTimerCount = 0
        ' Page switching is blocked while GameInputMode is 1.
        If GameInputMode = 1 Then Exit Sub

        ' The menu item toggles the mode. Entering it saves the current focus, moves the highlight
        ' to the page label (FocusItem 8) and records the page's SelectData in PreData.
        If PageChangeMode = 0 Then
            PageChangeMode = 1
            MenuItem1.Enabled = False
            MenuItemMode.Enabled = False

            TempFocus = FocusItem
            Call NoFocus()
            FocusItem = 8
            Call SelectFocus()
            PreData = SelectData(PAGE)
        Else
            Call ExitPageChange()
            MenuItemPage.Text = "PAGE"
        End If

    End Sub

    Private Sub MenuItemMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemMode.Click
        Me.VideoTimerCount = 0
        '----------------------------------------------------
        ' メニュー / ゲーム設定　（手入力・電サポ）
        '----------------------------------------------------
        ' Keeps Timer1 from restarting the idle countdown while the bonus screen is open.
        OpenDialog = True
        ' Pauses Timer2 so the screen cannot go off while the dialog is open. The timer is
        ' re-enabled afterwards only if it was running before.
        If Timer2.Enabled Then
            Timer2.Enabled = False
            SubMain.ShowDialog()
            Timer2.Enabled = True
        Else
            SubMain.ShowDialog()
        End If
        OpenDialog = False

    End Sub

    ''' <summary>
    ''' Zeroes every count on all ten pages and the totals held by SubMain, then redraws and saves
    ''' so that the file is cleared too. DAI and START are reset here, while SelectData is left as
    ''' it is.
    ''' </summary>
    Public Sub AllClear()
        '----------------------------------------------------------
        ' 全データクリア
        '----------------------------------------------------------
        For i As Integer = 0 To 9
            DAI(i) = 0
            START(i) = 0
            NO_COUNT(i) = 0
            TOTAL(i) = 0
            COUNT(i, 0) = 0
            COUNT(i, 1) = 0
            COUNT(i, 2) = 0
            COUNT(i, 3) = 0
            COUNT(i, 4) = 0
            COUNT(i, 5) = 0
            B_TOTAL(i) = 0
            B_COUNT(i, 0) = 0
            B_COUNT(i, 1) = 0
            B_COUNT(i, 2) = 0
        Next
        SubMain.TOTAL = 0
        SubMain.COUNT(0) = 0
        SubMain.COUNT(1) = 0
        SubMain.COUNT(2) = 0
        SubMain.ADJ_COUNT = 0
        SubMain.ALL_TOTAL = 0
        SubMain.ALL_COUNT(0) = 0
        SubMain.ALL_COUNT(1) = 0
        SubMain.ALL_COUNT(2) = 0

        Call DrawText()
        Call SaveData()
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        ' All data is cleared only after the user confirms with OK.
        If MsgBox("全データを消去します", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Call AllClear()
        End If
    End Sub
End Class
