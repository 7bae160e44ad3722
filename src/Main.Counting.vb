' Keeps ten pages of counters (PAGE 0 to 9) on a form and turns key codes into edits of those
' counters. Main_Load calls Init to reset the per-item step sizes, focus, input mode and on-screen
' labels and to build DataFileName. It then reads saved data if that file exists and applies the
' data selection for the current page. KEY_TASK reads the focused counter into SetData, changes it
' according to the key, and writes it back only if it is in range. GetRatio, GetMixRatio and
' CalcRate turn the current page's TOTAL, NO_COUNT, START and COUNT values into games-per-hit
' ratios.
Imports System.IO
Imports Microsoft

Partial Public Class Main

    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

    ''' <summary>
    ''' Puts the IME mode back when the form closes.
    ''' </summary>
    Private Sub Main_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        '-----------------------------
        '終了
        '-----------------------------
        Call restoreImeMode()
    End Sub

    Sub Init()
        ' The assembly's CodeBase is cut after its last backslash further down, so DataFileName
        ' becomes that folder followed by SaveFile.
        Dim strPath As String = System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase
        '-----------------------
        '初期化
        '-----------------------
        Dim ct As Integer
        ' Sets the step to 1 for every focus item 0 to 7, because CountStep is indexed by
        ' FocusItem and, in the direct-count path of KEY_TASK, by kb + 1.
        For ct = 0 To 7
            CountStep(ct) = 1
        Next ct
        'ページ変更モードを一度破棄
        PageChangeMode = 0
        DispCount()
        ' The highlight is cleared before FocusItem changes, so that SelectFocus marks only item
        ' 0.
        NoFocus()
        FocusItem = 0
        SelectFocus()
        changeImeModeNum()
        Call SetConfig.ReadConfig()
        '-----------------------------
        'ファイルパスの設定
        strPath = strPath.Substring(0, strPath.LastIndexOf("\") + 1)
        ' Main_Load checks this path before it calls ReadData.
        DataFileName = strPath + SaveFile
        '------------------------------
        'ボーナスモード有効・無効設定
        If SubMain.BonusEnable = 0 Then
            ' When BonusEnable is 0 the mode menu item is disabled and shows no text.
            MenuItemMode.Enabled = False
            MenuItemMode.Text = ""
        Else
            MenuItemMode.Enabled = True
            MenuItemMode.Text = SubMain.BonusName & "⇒"
        End If
        'CUT中の場合の設定
        Dim index As Integer
        For index = 0 To 6
            ' A space is added only to KeyLabel entries 0 to 6 that are not empty.
            If KeyLabel(index) <> "" Then
                KeyLabel(index) = KeyLabel(index) & " "
            End If
        Next
        '------------------------------
        '自動ランモードの設定
        '------------------------------
        autoRun = False
        ' autoflg only decides the label shown; autoRun was just set to False, so the auto timer
        ' starts only later, from KEY_TASK on key 20.
        If autoflg = True Then
            '自動モードの場合のみスタート
            LabelAUTO.ForeColor = Color.White
            LabelAUTO.Text = "AUTO"
            Timer1.Interval = interval
        Else
            LabelAUTO.ForeColor = Color.Black
            LabelAUTO.Text = "GAME"
        End If
        '-------------------------
        '文字の日本語化
        '-------------------------
        Call DrawText()
        VideoOffTime = 0
        VideoSwitch = True
        Timer1.Interval = interval

        '-------------
        'バージョン登録
        Version = "  KatiKati COUNTER " & ControlChars.CrLf & VersionNo
        ' GameInputMode 0 is normal counting; 1 means digits are being typed into the total.
        GameInputMode = 0

    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Init runs first because it sets DataFileName, which the File.Exists check below depends
        ' on.
        Init()
        If File.Exists(DataFileName) Then
            ReadData()
        End If
        '----------------
        'かかり率設定
        SetConfig.ChangeData(SelectData(PAGE))
        ' The display is refreshed after ReadData and ChangeData, so the loaded values of the
        ' current page are what is shown.
        DispCount()
        Timer3.Interval = 100
    End Sub
    ''' <summary>
    ''' Adds up COUNT for the current page over counters 0 to 5 where MixYaku(N, i) is 1; for
    ''' example flags 1,0,1,0,0,0 with counts 5 and 3 at those positions give 8.
    ''' </summary>
    Function AddCount(ByVal N As Integer) As Integer
        Dim TempCount As Integer
        Dim Add As Integer
        Add = 0
        For TempCount = 0 To 5
            If MixYaku(N, TempCount) = 1 Then
                Add = Add + COUNT(PAGE, TempCount)
            End If
        Next TempCount
        AddCount = Add
    End Function
    ''' <summary>
    ''' Games divided by combined hits, with the same game deductions as GetRatio but using the Mix
    ''' flags; TOTAL 1000, NO_COUNT 100 and START 50 with both flags set give 850, and Fact 8 then
    ''' gives 106.25.
    ''' </summary>
    Function GetMixRatio(ByVal MixN As Integer) As Double
        Dim Trial As Integer
        Dim Fact As Integer
        Trial = TOTAL(PAGE)
        If MixNoCountEnable(MixN) = 1 Then
            Trial = Trial - NO_COUNT(PAGE)
        End If
        If MixStartMinus(MixN) = 1 Then
            Trial = Trial - START(PAGE)
        End If
        Fact = AddCount(MixN)
        ' A zero hit count returns 0 rather than dividing by zero.
        If Fact = 0 Then
            GetMixRatio = 0
        Else
            GetMixRatio = Trial / Fact
        End If
        Exit Function
    End Function
    ''' <summary>
    ''' Ratio for one counter N: TOTAL, minus NO_COUNT if NoCountEnable(N) is 1, minus START if
    ''' StartMinus(N) is 1, divided by COUNT(PAGE, N); for example TOTAL 600 with no deductions and
    ''' 4 hits gives 150.
    ''' </summary>
    Function GetRatio(ByVal N As Integer) As Double
        Dim Trial As Integer
        Dim Fact As Integer
        Trial = TOTAL(PAGE)
        '-------------------
        '該当役を引いているならば引く
        If NoCountEnable(N) = 1 Then
            Trial = Trial - NO_COUNT(PAGE)
        End If
        If StartMinus(N) = 1 Then
            '単独当たりならばスタートも引く
            Trial = Trial - START(PAGE)
        End If
        Fact = COUNT(PAGE, N)
        If Fact = 0 Then
            GetRatio = 0
        Else
            ' Both operands are Integer, but the / operator gives a Double, so a fraction such as
            ' 601 / 4 = 150.25 is kept.
            GetRatio = Trial / Fact
        End If
        Exit Function
    End Function
    ''' <summary>
    ''' Fills rate tables only for the current page; nothing here displays them.
    ''' </summary>
    Sub CalcRate()
        '--------------------
        '確率算出ルーチン
        '--------------------
        Dim TempCount As Integer
        For TempCount = 0 To 6
            ' Mix entries whose RateEnable is not 1 keep whatever value they already had.
            If RateEnable(TempCount) = 1 Then
                MixRate(PAGE, TempCount) = GetMixRatio(TempCount)
            End If
        Next TempCount
        KoyakuRate(PAGE, 0) = GetRatio(0)
        KoyakuRate(PAGE, 1) = GetRatio(1)
        KoyakuRate(PAGE, 2) = GetRatio(2)
        KoyakuRate(PAGE, 3) = GetRatio(3)
        KoyakuRate(PAGE, 4) = GetRatio(4)
        KoyakuRate(PAGE, 5) = GetRatio(5)
    End Sub
    Sub DispCount()
        '-----------------------
        'カウント表示
        '-----------------------
        LabelSTART.Text = START(PAGE)
        TOTAL_COUNT.Text = TOTAL(PAGE)
        ' Pages are stored as 0 to 9 but shown as 1 to 10.
        PAGE_Label.Text = PAGE + 1
        DAI_Label.Text = DAI(PAGE)
        NOCOUNT.Text = NO_COUNT(PAGE)

        DrawText()
    End Sub

    ''' <summary>
    ''' Handles one key code; some codes mean different things depending on PageChangeMode,
    ''' FocusItem, GameInputMode and the auto state.
    ''' </summary>
    Public Sub KEY_TASK(ByVal kb As Integer)
        '------------------------------------
        'キーによる設定
        '-------------------------------------
        '------------------------------
        'ページ切り替え動作
        '------------------------------
        Dim SetData As Integer
        ' In page-change mode, keys 12 and 15 go to the next page and 13 and 14 to the previous
        ' one, wrapping between 0 and 9, and 20 leaves the mode; the Exit Sub below keeps every
        ' key here from editing a counter.
        If PageChangeMode = 1 Then
            Select Case kb '戻る
                Case 12, 15
                    PAGE = PAGE + 1
                    If PAGE > 9 Then
                        PAGE = 0
                    End If
                Case 13, 14
                    PAGE = PAGE - 1
                    If PAGE < 0 Then
                        PAGE = 9
                    End If
                Case 20
                    Call ExitPageChange()
                    MenuItemPage.Text = "PAGE"
                Case Else
            End Select
            '------------------
            '確率データの切り換えルーチン
            If PreData <> SelectData(PAGE) Then
                PreData = SelectData(PAGE)
                Call SetConfig.ChangeData(PreData)
            End If
            Call DispCount()
            Exit Sub
        End If
        '------------------------------
        '上下キーにより選択モード切り替え
        '-------------------------------
        If kb = 15 Or kb = 13 Then
            '数字入力中の場合は動作しない
            If GameInputMode = 1 Then Exit Sub

            ' Key 13 moves focus up and 15 moves it down, wrapping over items 0 to 7; during digit
            ' entry these keys do nothing, so focus stays on the total.
            Call NoFocus()
            If kb = 13 Then
                FocusItem = FocusItem - 1
                If FocusItem < 0 Then
                    FocusItem = 7
                End If
            End If
            If kb = 15 Then
                FocusItem = FocusItem + 1
                If FocusItem > 7 Then
                    FocusItem = 0
                End If
            End If
            Call SelectFocus()
        Else
            '------------------------------------
            'それ以外のキーの場合の動作
            '------------------------------------
            Select Case FocusItem
                ' Focus items map to 0 TOTAL, 1 to 3 COUNT 0 to 2, 4 NO_COUNT, and 5 to 7 COUNT 3
                ' to 5.
                Case 0
                    SetData = TOTAL(PAGE)
                Case 1
                    SetData = COUNT(PAGE, 0)
                Case 2
                    SetData = COUNT(PAGE, 1)
                Case 3
                    SetData = COUNT(PAGE, 2)
                Case 4
                    SetData = NO_COUNT(PAGE)
                Case 5
                    SetData = COUNT(PAGE, 3)
                Case 6
                    SetData = COUNT(PAGE, 4)
                Case 7
                    SetData = COUNT(PAGE, 5)
            End Select
            '-----------------------------
            'ペガサスモード動作
            '-----------------------------
            If GameInputMode = 0 And (kb > 0 And kb <= 4) Then
                ' Outside digit entry, keys 1 to 4 add straight to COUNT(PAGE, kb - 1) whatever
                ' the focus is; for example key 2 adds CountStep(2) to COUNT(PAGE, 1). This path
                ' skips the 0 to 999 range check used below.
                kb = kb - 1
                COUNT(PAGE, kb) = COUNT(PAGE, kb) + CountStep(kb + 1)
                DrawText()
                Savetimer = 30
                If Timer3.Enabled = False Then
                    Timer3.Enabled = True
                End If
                Exit Sub
            End If
            '------------------------------
            '汎用ボタンの場合その１（ノーカウントのみ）
            '------------------------------
            If FocusItem = 4 Then
                ' NO_COUNT always moves by exactly 1 and ignores CountStep.
                Select Case kb
                    Case 20
                        SetData = SetData + 1
                    Case 14
                        SetData = SetData - 1
                    Case Else
                End Select
            ElseIf FocusItem = 0 Then
                '------------------------------
                '汎用その２（ベース）
                '-------------------------------
                '---------------------------
                '全ゲーム数を変更する場合
                '----------------------------
                If GameInputMode = 1 Then
                    '
                    '数字入力が可能な段階
                    '
                    If kb <= 9 Then
                        ' Each digit is appended, so 12 followed by key 3 gives 123; a result over
                        ' 9999 fails the write-back check and TOTAL stays as it was.
                        SetData = SetData * 10 + kb
                    ElseIf kb = 20 Then
                        GameInputMode = 0
                        SelectFocus()
                    ElseIf kb = 11 Then
                        SetData = 0
                    End If
                Else
                    '------------------------------
                    'ベースカウント時
                    '-----------------------------
                    If autoflg And autoRun = True Then
                        ' While auto-run is active, only key 20 does anything, and it stops
                        ' Timer1; every other key is ignored.
                        If kb = 20 Then
                            Timer1.Enabled = False
                            autoRun = False
                            LabelAUTO.ForeColor = Color.White
                        End If
                        Call DrawText()
                        Exit Sub
                    End If
                    ' A step of 0 can only be reached when autoflg is set; then key 20 starts the
                    ' auto timer instead of adding zero.
                    If kb = 20 And CountStep(0) = 0 Then
                        autoRun = True
                        Timer1.Interval = interval
                        Timer1.Enabled = True
                        Call DrawText()
                        LabelAUTO.ForeColor = Color.Lime
                        Exit Sub
                    End If
                    ' Key 11 starts digit entry from 0, and the write-back below stores that 0 in
                    ' TOTAL at once.
                    If kb = 11 Then
                        SetData = 0
                        GameInputMode = 1
                        SelectFocus()
                    ElseIf kb = 12 Then
                        '====================================
                        '拡張版　1度の操作で加算するカウントを変更可能
                        '====================================
                        If autoflg = True Then
                            ' With autoflg the step cycles 1, 10, 100, 0 and back to 1; without it
                            ' the step cycles 1, 10, 100. Any other value resets to 1.
                            If CountStep(FocusItem) = 1 Then
                                CountStep(FocusItem) = 10
                            ElseIf CountStep(FocusItem) = 10 Then
                                CountStep(FocusItem) = 100
                            ElseIf CountStep(FocusItem) = 100 Then
                                CountStep(FocusItem) = 0
                            Else
                                CountStep(FocusItem) = 1
                            End If
                        Else
                            If CountStep(FocusItem) = 1 Then
                                CountStep(FocusItem) = 10
                            ElseIf CountStep(FocusItem) = 10 Then
                                CountStep(FocusItem) = 100
                            Else
                                CountStep(FocusItem) = 1
                            End If
                        End If
                    ElseIf kb = 14 Then
                        ' For example, TOTAL 5 with step 10 and key 14 gives -5, which the
                        ' write-back rejects.
                        SetData = SetData - CountStep(FocusItem)
                    ElseIf kb = 20 Then
                        SetData = SetData + CountStep(FocusItem)
                    End If
                End If
            Else
                '--------------------------------
                '第3の汎用ボタン（役カウンタ用）
                '--------------------------------
                If kb = 12 Then
                    'H26　7/6以前は１０にトグル→現在１ずつカウント
                    '下記は拡張版　アップダウンスイッチ対応
                    If CountStep(FocusItem) = 1 Then
                        CountStep(FocusItem) = 10
                    ElseIf CountStep(FocusItem) = 10 Then
                        CountStep(FocusItem) = 1
                    End If
                End If
                If kb = 14 Then
                    SetData = SetData - CountStep(FocusItem)
                ElseIf kb = 20 Then
                    SetData = SetData + CountStep(FocusItem)
                End If
            End If
            '==============================================
            '変更されたカウンタを書き込む
            '==============================================
            Select Case FocusItem
                ' Only values in range are stored: 0 to 9999 for TOTAL and 0 to 999 for the rest.
                ' A value out of range is dropped and the old count stays.
                Case 0
                    '-------------------
                    'ゲーム数
                    '-------------------
                    If SetData >= 0 And SetData <= 9999 Then TOTAL(PAGE) = SetData
                Case 1
                    '-------------------
                    '小役
                    '-------------------
                    If SetData >= 0 And SetData <= 999 Then COUNT(PAGE, 0) = SetData
                Case 2
                    '-------------------
                    '小役
                    '-------------------
                    If SetData >= 0 And SetData <= 999 Then COUNT(PAGE, 1) = SetData
                Case 3
                    '-------------------
                    '小役
                    '-------------------
                    If SetData >= 0 And SetData <= 999 Then COUNT(PAGE, 2) = SetData
                Case 4
                    '-------------------
                    'ノーカウント
                    '-------------------
                    If SetData >= 0 And SetData <= 999 Then NO_COUNT(PAGE) = SetData
                Case 5
                    '-------------------
                    '小役
                    '-------------------
                    If SetData >= 0 And SetData <= 999 Then COUNT(PAGE, 3) = SetData
                Case 6
                    '-------------------
                    '小役
                    '-------------------
                    If SetData >= 0 And SetData <= 999 Then COUNT(PAGE, 4) = SetData
                Case 7
                    '-------------------
                    '小役
                    '-------------------
                    If SetData >= 0 And SetData <= 999 Then COUNT(PAGE, 5) = SetData
            End Select
            DrawText()
            ' Each accepted key sets Savetimer back to 30 and starts Timer3 (100 ms interval from
            ' Main_Load) if it is not already running.
            Savetimer = 30
            If Timer3.Enabled = False Then
                Timer3.Enabled = True
            End If
            Exit Sub
        End If
    End Sub
End Class
