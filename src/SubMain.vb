' Tracks counters for up to four rated items and shows, for each one, a ratio and an estimated
' level lit on six LEDs. The form has two sets of counts: per-session counts that are edited by
' keys and capped, and accumulated totals that are loaded from Main's per-page arrays on Load and
' written back by SetCount. Every change flows KEY_TASK or a menu handler → DrawText → CalcRate →
' PrejudgeMode, so the labels and LEDs are always rebuilt from the current fields. PROB2,
' ItemName, BonusGame, BonusGameName, MixYaku and RateEnable are public and are only read here, so
' they must be filled before the form loads.
Imports System.Runtime.InteropServices

Public Class SubMain

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後で追加します。

    End Sub

    ''' <summary>
    ''' One row per rated item. PrejudgeMode reads columns 0 to 5.
    ''' </summary>
    Public PROB2(4, 6) As Double '確率テーブル
    Public ItemName(4) As String '種類
    Public BonusEnable As Integer 'ボーナスON/OFF
    Public BonusName As String 'ボーナス名称
    Public BonusGame(3) As Integer 'ボーナスゲーム数
    Public BonusGameName(3) As String 'ボーナスゲーム名称
    ''' <summary>
    ''' Session counts are edited only at indexes 0 to 2, where KEY_TASK keeps them between 0 and
    ''' 50; ResetCount also clears index 3.
    ''' </summary>
    Public COUNT(4) As Integer 'カウンタ－
    ''' <summary>
    ''' Accumulated counts; only indexes 0 to 2 are loaded, saved, edited or folded in from the
    ''' session.
    ''' </summary>
    Public ALL_COUNT(4) As Integer '通常カウンタ－
    Public TOTAL As Integer 'トータルゲーム
    Public ALL_TOTAL As Integer '通常トータルゲーム
    ''' <summary>
    ''' Always the BonusGame entry for the current BONUS_MODE; the shown game count is this plus
    ''' ADJ_COUNT.
    ''' </summary>
    Public BONUS_COUNT As Integer 'ボーナスゲーム数
    ''' <summary>
    ''' May go negative, but never below -BONUS_COUNT, so the shown sum stays at 0 or more.
    ''' </summary>
    Public ADJ_COUNT As Integer 'アドバンスTYPEゲーム数
    ''' <summary>
    ''' Indexes 0 to 3 are used; an entry whose RateEnable is 0 is not recalculated and keeps its
    ''' last value.
    ''' </summary>
    Private MixRate(6) As Double '合成
    Private KoyakuRate(4) As Double 'フラット役
    Private ALL_KoyakuRate(4) As Double '通常フラット役
    Private BONUS_MODE As Integer = 0
    ''' <summary>
    ''' Level per item, from 0 to 6 with a fraction, at indexes 0 to 3; 0 also means the item is
    ''' disabled or has no data.
    ''' </summary>
    Public PJMode(6) As Double
    ''' <summary>
    ''' Index 0 to 7 of the highlighted counter, in the order COUNT label, A, B, C, total, D, E, F.
    ''' </summary>
    Private FocusItem As Integer
    Private PageChangeMode As Integer
    Private KeyClickState As Boolean = False
    ''' <summary>
    ''' MixYaku(N, I) = 1 puts ALL_COUNT(I) into item N's combined count; only columns 0 to 2 are
    ''' read.
    ''' </summary>
    Public MixYaku(4, 4) As Integer '合成テーブル
    Public RateEnable(4) As Integer '合成率ON/OFF、フラット役ON/OFF

    ''' <summary>
    ''' KEY_TASK ignores every key while this is above zero.
    ''' </summary>
    Private KeyWait As Integer = 0 'キーリピート
    ''' <summary>
    ''' Set when Down is pressed and cleared on release, so one press of Down gives exactly one
    ''' decrement, on key up.
    ''' </summary>
    Private KeyDownFlg As Boolean = False
    Private TempFocus As Integer

    'ＩＭＥモードを変更するために必要なＡＰＩ定義
    <DllImport("coredll")> _
    Private Shared Function ImmGetContext(ByVal hWnd As IntPtr) As IntPtr
    End Function

    <DllImport("coredll")> _
    Private Shared Function ImmReleaseContext(ByVal hWnd As IntPtr, ByVal hIMC As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' A status of 0 closes the IME and a non-zero value opens it.
    ''' </summary>
    <DllImport("coredll")> _
    Private Shared Function ImmSetOpenStatus(ByVal himc As IntPtr, ByVal fOpen As Int32) As Int32
    End Function


    ''' <summary>
    ''' ResetCount must run before ChangeBonusCount, because ChangeBonusCount clamps ADJ_COUNT
    ''' against the new bonus length, and it draws everything once the counts are clear.
    ''' </summary>
    Public Sub Init()
        PageChangeMode = 0
        NoFocus()
        FocusItem = 0
        SelectFocus()
        changeImeModeNum()

        Me.LabelTITLE.Text = SetConfig.TitleN(Main.SelectData(Main.PAGE))

        LabelMix1.Text = ItemName(0)
        LabelMix2.Text = ItemName(1)
        LabelMix3.Text = ItemName(2)
        LabelMix4.Text = ItemName(3)
        Call ResetCount()

        BONUS_MODE = 0
        Call ChangeBonusCount()
        Call DrawText()
    End Sub

    ''' <summary>
    ''' Clears only the session values; BONUS_COUNT, BONUS_MODE and the accumulated ALL_ values are
    ''' kept.
    ''' </summary>
    Public Sub ResetCount()
        TOTAL = 0
        COUNT(0) = 0
        COUNT(1) = 0
        COUNT(2) = 0
        COUNT(3) = 0
        ADJ_COUNT = 0
    End Sub

    ''' <summary>
    ''' Init draws once with whatever totals the fields held before, so after the totals for
    ''' Main.PAGE are loaded the form redraws to show them.
    ''' </summary>
    Private Sub SubMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Init()
        ALL_TOTAL = Main.B_TOTAL(Main.PAGE)
        ALL_COUNT(0) = Main.B_COUNT(Main.PAGE, 0)
        ALL_COUNT(1) = Main.B_COUNT(Main.PAGE, 1)
        ALL_COUNT(2) = Main.B_COUNT(Main.PAGE, 2)
        ' The page is stored zero-based but shown one-based, so page 0 displays as 1.
        Me.PAGE_Label.Text = Main.PAGE + 1
        Me.DAI_Label.Text = Main.DAI(Main.PAGE)
        Call DrawText()
    End Sub

    ''' <summary>
    ''' Mirrors the loads in SubMain_Load and writes the totals back to the same page's slots in
    ''' Main.
    ''' </summary>
    Public Sub SetCount()
        Main.B_TOTAL(Main.PAGE) = ALL_TOTAL
        Main.B_COUNT(Main.PAGE, 0) = ALL_COUNT(0)
        Main.B_COUNT(Main.PAGE, 1) = ALL_COUNT(1)
        Main.B_COUNT(Main.PAGE, 2) = ALL_COUNT(2)
    End Sub

    ''' <summary>
    ''' Adds the accumulated counts that this item's MixYaku row selects; for example, row {1,0,1}
    ''' with ALL_COUNT {10,5,20} gives 30.
    ''' </summary>
    Public Function AddCount(ByVal N As Integer) As Integer
        Dim te As Integer = 0
        Dim I As Integer
        For I = 0 To 2 Step 1
            If MixYaku(N, I) = 1 Then
                te = te + ALL_COUNT(I)
            End If
        Next
        AddCount = te
    End Function

    ''' <summary>
    ''' Divides the accumulated total by the combined count, so 600 games over 30 hits gives 20.0; a
    ''' zero count returns 0 instead of dividing.
    ''' </summary>
    Public Function GetMixRatio(ByVal MixN As Integer) As Double
        Dim t As Integer
        t = AddCount(MixN)
        If t = 0 Then
            GetMixRatio = 0
        Else
            ' VB's "/" divides in floating point even on two Integers, so the fraction is kept.
            GetMixRatio = ALL_TOTAL / t
        End If
    End Function

    ''' <summary>
    ''' Works like GetMixRatio but uses a single accumulated count, so ALL_TOTAL 600 with
    ''' ALL_COUNT(MixN) 40 gives 15.
    ''' </summary>
    Public Function GetkoyakuRatio(ByVal MixN As Integer) As Double
        Dim t As Integer
        t = ALL_COUNT(MixN)
        If t = 0 Then
            GetkoyakuRatio = 0
        Else
            GetkoyakuRatio = ALL_TOTAL / t
        End If
    End Function

    ''' <summary>
    ''' Only enabled items get a new MixRate; the three single-count rates are recalculated every
    ''' time.
    ''' </summary>
    Public Sub CalcRate()
        Dim I As Integer
        For I = 0 To 3 Step 1
            If RateEnable(I) = 1 Then
                MixRate(I) = GetMixRatio(I)
            End If
        Next
        ALL_KoyakuRate(0) = GetkoyakuRatio(0)
        ALL_KoyakuRate(1) = GetkoyakuRatio(1)
        ALL_KoyakuRate(2) = GetkoyakuRatio(2)
    End Sub


    ''' <summary>
    ''' Codes come from the key handlers: 12 is Up, 13 is Left, 14 is Down on release, 15 is Right,
    ''' 20 is Enter, 0 to 9 are digits and 11 is Back.
    ''' </summary>
    Public Sub KEY_TASK(ByVal kb As Integer) 'Keyタスク

        ' Digit codes 0 to 9 stop here; code 11 passes, leaves every value as it is and only
        ' causes a redraw.
        If KeyWait > 0 Or kb <= 9 Then Exit Sub

        '「上」か「下」
        If kb = 15 Or kb = 13 Then
            Call NoFocus()

            If kb = 13 Then
                FocusItem = FocusItem - 1
                If FocusItem < 0 Then FocusItem = 7
            End If
            If kb = 15 Then
                FocusItem = FocusItem + 1
                If FocusItem > 7 Then FocusItem = 0
            End If
            Call SelectFocus()
            Exit Sub
        End If
        'BONUS選択
        If FocusItem = 0 And kb = 12 Then
            BONUS_MODE = BONUS_MODE + 1
            If BONUS_MODE > 2 Then BONUS_MODE = 0
            If BonusGame(BONUS_MODE) = 0 Then BONUS_MODE = 0
            Call ChangeBonusCount()
            Exit Sub
        End If

        'MODEディスプレイ
        If FocusItem = 4 And kb = 12 Then
            ModeView.ShowDialog()
            Exit Sub
        End If

        ' Reads the focused value, changes it by one, then writes it back only if it stays in
        ' range; a rejected change is dropped silently but the form still redraws.
        Dim c As Integer
        Select Case FocusItem
            Case 0
                c = ADJ_COUNT
            Case 1
                c = COUNT(0)
            Case 2
                c = COUNT(1)
            Case 3
                c = COUNT(2)

            Case 4
                c = ALL_TOTAL
            Case 5
                c = ALL_COUNT(0)
            Case 6
                c = ALL_COUNT(1)
            Case 7
                c = ALL_COUNT(2)
        End Select
        ' Up (12) only gets this far on items other than 0 and 4.
        If kb = 14 Then
            c = c - 1
        ElseIf kb = 20 Or kb = 12 Then
            c = c + 1
        End If

        '値を設定
        Select Case FocusItem
            Case 0
                ' The adjustment is checked against the shown sum: with BONUS_COUNT 30 and
                ' ADJ_COUNT -30, a decrement gives -31, which makes the sum -1, so it is rejected.
                If c + BONUS_COUNT >= 0 Then ADJ_COUNT = c
            Case 1
                If c >= 0 And c <= 50 Then COUNT(0) = c
            Case 2
                If c >= 0 And c <= 50 Then COUNT(1) = c
            Case 3
                If c >= 0 And c <= 50 Then COUNT(2) = c

            Case 4
                If c >= 0 Then ALL_TOTAL = c
            Case 5
                If c >= 0 Then ALL_COUNT(0) = c
            Case 6
                If c >= 0 Then ALL_COUNT(1) = c
            Case 7
                If c >= 0 Then ALL_COUNT(2) = c
        End Select
        Call DrawText()
    End Sub

    ''' <summary>
    ''' For each enabled item with a rate, finds the first column J in its PROB2 row whose value
    ''' reaches MixRate. The level is J plus a fraction that interpolates between columns J-1 and J.
    ''' If no column reaches the rate the level stays 6, and a rate of 0 gives 0.
    ''' </summary>
    Public Sub PrejudgeMode()
        Dim I As Integer, J As Integer
        Dim X As Double
        Dim WK As Double
        For I = 0 To 3 Step 1
            If RateEnable(I) = 0 Then
                PJMode(I) = 0
            Else
                PJMode(I) = 6
                For J = 0 To 5 Step 1
                    If MixRate(I) > 0 Then
                        If PROB2(I, J) >= MixRate(I) Then
                            PJMode(I) = J
                            If J > 0 Then
                                ' With the row {200, 220, 240, ...} and a MixRate of 230, column 2
                                ' is the first to reach it, so X = (220-230)/(220-240) = 0.5 and
                                ' the level is 2.5. The divisor cannot be 0, because column J-1
                                ' failed the test and column J passed it.
                                X = ((PROB2(I, J - 1) - MixRate(I)) / (PROB2(I, J - 1) - PROB2(I, J)))
                                PJMode(I) += X
                            End If
                            Exit For
                        End If
                    Else
                        PJMode(I) = 0
                    End If
                Next
            End If
        Next
        ' The level is shown to one decimal place, and its floor lights that many of the six LEDs
        ' from the first one, so 2.5 lights LED1_1 and LED1_2 and greys the rest.
        LabelPSET1.Text = Format(PJMode(0), "0.#")
        WK = Math.Floor(PJMode(0))
        If WK = 0 Then
            LED1_1.BackColor = Color.DimGray
            LED1_2.BackColor = Color.DimGray
            LED1_3.BackColor = Color.DimGray
            LED1_4.BackColor = Color.DimGray
            LED1_5.BackColor = Color.DimGray
            LED1_6.BackColor = Color.DimGray
        ElseIf WK = 1 Then
            LED1_1.BackColor = Color.Lime
            LED1_2.BackColor = Color.DimGray
            LED1_3.BackColor = Color.DimGray
            LED1_4.BackColor = Color.DimGray
            LED1_5.BackColor = Color.DimGray
            LED1_6.BackColor = Color.DimGray
        ElseIf WK = 2 Then
            LED1_1.BackColor = Color.Lime
            LED1_2.BackColor = Color.Lime
            LED1_3.BackColor = Color.DimGray
            LED1_4.BackColor = Color.DimGray
            LED1_5.BackColor = Color.DimGray
            LED1_6.BackColor = Color.DimGray
        ElseIf WK = 3 Then
            LED1_1.BackColor = Color.Lime
            LED1_2.BackColor = Color.Lime
            LED1_3.BackColor = Color.Lime
            LED1_4.BackColor = Color.DimGray
            LED1_5.BackColor = Color.DimGray
            LED1_6.BackColor = Color.DimGray
        ElseIf WK = 4 Then
            LED1_1.BackColor = Color.Lime
            LED1_2.BackColor = Color.Lime
            LED1_3.BackColor = Color.Lime
            LED1_4.BackColor = Color.Lime
            LED1_5.BackColor = Color.DimGray
            LED1_6.BackColor = Color.DimGray
        ElseIf WK = 5 Then
            LED1_1.BackColor = Color.Lime
            LED1_2.BackColor = Color.Lime
            LED1_3.BackColor = Color.Lime
            LED1_4.BackColor = Color.Lime
            LED1_5.BackColor = Color.Lime
            LED1_6.BackColor = Color.DimGray
        ElseIf WK = 6 Then
            LED1_1.BackColor = Color.Lime
            LED1_2.BackColor = Color.Lime
            LED1_3.BackColor = Color.Lime
            LED1_4.BackColor = Color.Lime
            LED1_5.BackColor = Color.Lime
            LED1_6.BackColor = Color.Lime
        End If

        ' Items 1 to 3 repeat the same label and LED mapping, each with its own LED row.
        LabelPSET2.Text = Format(PJMode(1), "0.#")
        WK = Math.Floor(PJMode(1))
        If WK = 0 Then
            LED2_1.BackColor = Color.DimGray
            LED2_2.BackColor = Color.DimGray
            LED2_3.BackColor = Color.DimGray
            LED2_4.BackColor = Color.DimGray
            LED2_5.BackColor = Color.DimGray
            LED2_6.BackColor = Color.DimGray
        ElseIf WK = 1 Then
            LED2_1.BackColor = Color.Lime
            LED2_2.BackColor = Color.DimGray
            LED2_3.BackColor = Color.DimGray
            LED2_4.BackColor = Color.DimGray
            LED2_5.BackColor = Color.DimGray
            LED2_6.BackColor = Color.DimGray
        ElseIf WK = 2 Then
            LED2_1.BackColor = Color.Lime
            LED2_2.BackColor = Color.Lime
            LED2_3.BackColor = Color.DimGray
            LED2_4.BackColor = Color.DimGray
            LED2_5.BackColor = Color.DimGray
            LED2_6.BackColor = Color.DimGray
        ElseIf WK = 3 Then
            LED2_1.BackColor = Color.Lime
            LED2_2.BackColor = Color.Lime
            LED2_3.BackColor = Color.Lime
            LED2_4.BackColor = Color.DimGray
            LED2_5.BackColor = Color.DimGray
            LED2_6.BackColor = Color.DimGray
        ElseIf WK = 4 Then
            LED2_1.BackColor = Color.Lime
            LED2_2.BackColor = Color.Lime
            LED2_3.BackColor = Color.Lime
            LED2_4.BackColor = Color.Lime
            LED2_5.BackColor = Color.DimGray
            LED2_6.BackColor = Color.DimGray
        ElseIf WK = 5 Then
            LED2_1.BackColor = Color.Lime
            LED2_2.BackColor = Color.Lime
            LED2_3.BackColor = Color.Lime
            LED2_4.BackColor = Color.Lime
            LED2_5.BackColor = Color.Lime
            LED2_6.BackColor = Color.DimGray
        ElseIf WK = 6 Then
            LED2_1.BackColor = Color.Lime
            LED2_2.BackColor = Color.Lime
            LED2_3.BackColor = Color.Lime
            LED2_4.BackColor = Color.Lime
            LED2_5.BackColor = Color.Lime
            LED2_6.BackColor = Color.Lime
        End If

        LabelPSET3.Text = Format(PJMode(2), "0.#")
        WK = Math.Floor(PJMode(2))
        If WK = 0 Then
            LED3_1.BackColor = Color.DimGray
            LED3_2.BackColor = Color.DimGray
            LED3_3.BackColor = Color.DimGray
            LED3_4.BackColor = Color.DimGray
            LED3_5.BackColor = Color.DimGray
            LED3_6.BackColor = Color.DimGray
        ElseIf WK = 1 Then
            LED3_1.BackColor = Color.Lime
            LED3_2.BackColor = Color.DimGray
            LED3_3.BackColor = Color.DimGray
            LED3_4.BackColor = Color.DimGray
            LED3_5.BackColor = Color.DimGray
            LED3_6.BackColor = Color.DimGray
        ElseIf WK = 2 Then
            LED3_1.BackColor = Color.Lime
            LED3_2.BackColor = Color.Lime
            LED3_3.BackColor = Color.DimGray
            LED3_4.BackColor = Color.DimGray
            LED3_5.BackColor = Color.DimGray
            LED3_6.BackColor = Color.DimGray
        ElseIf WK = 3 Then
            LED3_1.BackColor = Color.Lime
            LED3_2.BackColor = Color.Lime
            LED3_3.BackColor = Color.Lime
            LED3_4.BackColor = Color.DimGray
            LED3_5.BackColor = Color.DimGray
            LED3_6.BackColor = Color.DimGray
        ElseIf WK = 4 Then
            LED3_1.BackColor = Color.Lime
            LED3_2.BackColor = Color.Lime
            LED3_3.BackColor = Color.Lime
            LED3_4.BackColor = Color.Lime
            LED3_5.BackColor = Color.DimGray
            LED3_6.BackColor = Color.DimGray
        ElseIf WK = 5 Then
            LED3_1.BackColor = Color.Lime
            LED3_2.BackColor = Color.Lime
            LED3_3.BackColor = Color.Lime
            LED3_4.BackColor = Color.Lime
            LED3_5.BackColor = Color.Lime
            LED3_6.BackColor = Color.DimGray
        ElseIf WK = 6 Then
            LED3_1.BackColor = Color.Lime
            LED3_2.BackColor = Color.Lime
            LED3_3.BackColor = Color.Lime
            LED3_4.BackColor = Color.Lime
            LED3_5.BackColor = Color.Lime
            LED3_6.BackColor = Color.Lime
        End If

        LabelPSET4.Text = Format(PJMode(3), "0.#")
        WK = Math.Floor(PJMode(3))
        If WK = 0 Then
            LED4_1.BackColor = Color.DimGray
            LED4_2.BackColor = Color.DimGray
            LED4_3.BackColor = Color.DimGray
            LED4_4.BackColor = Color.DimGray
            LED4_5.BackColor = Color.DimGray
            LED4_6.BackColor = Color.DimGray
        ElseIf WK = 1 Then
            LED4_1.BackColor = Color.Lime
            LED4_2.BackColor = Color.DimGray
            LED4_3.BackColor = Color.DimGray
            LED4_4.BackColor = Color.DimGray
            LED4_5.BackColor = Color.DimGray
            LED4_6.BackColor = Color.DimGray
        ElseIf WK = 2 Then
            LED4_1.BackColor = Color.Lime
            LED4_2.BackColor = Color.Lime
            LED4_3.BackColor = Color.DimGray
            LED4_4.BackColor = Color.DimGray
            LED4_5.BackColor = Color.DimGray
            LED4_6.BackColor = Color.DimGray
        ElseIf WK = 3 Then
            LED4_1.BackColor = Color.Lime
            LED4_2.BackColor = Color.Lime
            LED4_3.BackColor = Color.Lime
            LED4_4.BackColor = Color.DimGray
            LED4_5.BackColor = Color.DimGray
            LED4_6.BackColor = Color.DimGray
        ElseIf WK = 4 Then
            LED4_1.BackColor = Color.Lime
            LED4_2.BackColor = Color.Lime
            LED4_3.BackColor = Color.Lime
            LED4_4.BackColor = Color.Lime
            LED4_5.BackColor = Color.DimGray
            LED4_6.BackColor = Color.DimGray
        ElseIf WK = 5 Then
            LED4_1.BackColor = Color.Lime
            LED4_2.BackColor = Color.Lime
            LED4_3.BackColor = Color.Lime
            LED4_4.BackColor = Color.Lime
            LED4_5.BackColor = Color.Lime
            LED4_6.BackColor = Color.DimGray
        ElseIf WK = 6 Then
            LED4_1.BackColor = Color.Lime
            LED4_2.BackColor = Color.Lime
            LED4_3.BackColor = Color.Lime
            LED4_4.BackColor = Color.Lime
            LED4_5.BackColor = Color.Lime
            LED4_6.BackColor = Color.Lime
        End If
    End Sub

    Public Sub DrawText() 'コンテンツ描画
        ' Rates are recalculated before drawing. PrejudgeMode runs last because it reads MixRate.
        Call CalcRate()

        ' The shown game count is the bonus length plus the adjustment, so 30 and -2 show 28.
        LabelCOUNT.Text = BONUS_COUNT + ADJ_COUNT
        LabelAcount.Text = COUNT(0)
        LabelBcount.Text = COUNT(1)
        LabelCcount.Text = COUNT(2)

        LabelTOTALCOUNT.Text = ALL_TOTAL
        LabelDcount.Text = ALL_COUNT(0)
        LabelEcount.Text = ALL_COUNT(1)
        LabelFcount.Text = ALL_COUNT(2)

        ' Disabled items show a dash; enabled ones print the rate after the literal prefix, so
        ' 20.46 shows as "1/ 20.5".
        If RateEnable(0) = 0 Then
            LabelMix1Rate.Text = " -"
        Else
            LabelMix1Rate.Text = Format(MixRate(0), "1/ 0.#")
        End If
        If RateEnable(1) = 0 Then
            LabelMix2Rate.Text = " -"
        Else
            LabelMix2Rate.Text = Format(MixRate(1), "1/ 0.#")
        End If
        If RateEnable(2) = 0 Then
            LabelMix3Rate.Text = " -"
        Else
            LabelMix3Rate.Text = Format(MixRate(2), "1/ 0.#")
        End If
        If RateEnable(3) = 0 Then
            LabelMix4Rate.Text = " -"
        Else
            LabelMix4Rate.Text = Format(MixRate(3), "1/ 0.#")
        End If

        ' Labels A to C are blanked every time; only D to F show rates, which come from the
        ' accumulated counts.
        LabelARate.Text = ""
        LabelBRate.Text = ""
        LabelCRate.Text = ""
        LabelDRate.Text = Format(ALL_KoyakuRate(0), "0.#")
        LabelERate.Text = Format(ALL_KoyakuRate(1), "0.#")
        LabelFRate.Text = Format(ALL_KoyakuRate(2), "0.#")

        ' K1 shows the adjustment alone, without the bonus length.
        K1.Text = ADJ_COUNT

        Call PrejudgeMode() '予測モード
    End Sub

    ''' <summary>
    ''' This is where the deferred Down key turns into code 14, once per press.
    ''' </summary>
    Private Sub SubMain_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If KeyDownFlg = True Then
            Call KEY_TASK(14)
            KeyDownFlg = False
        End If
    End Sub

    ''' <summary>
    ''' Arrow keys, Enter, the digits and Back are translated into KEY_TASK codes; Down only sets a
    ''' flag and is handled on release.
    ''' </summary>
    Private Sub SubMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown 'KEYタスク
        KeyClickState = True
        If e.KeyCode = Keys.Up Then
            Call KEY_TASK(12)

        ElseIf e.KeyCode = Keys.Left Then
            Call KEY_TASK(13)

        ElseIf e.KeyCode = Keys.Down Then
            KeyDownFlg = True

        ElseIf e.KeyCode = Keys.Right Then
            Call KEY_TASK(15)

        ElseIf e.KeyCode = Keys.Enter Then
            Call KEY_TASK(20)

        ElseIf e.KeyCode = Keys.D0 Then
            Call KEY_TASK(0)
        ElseIf e.KeyCode = Keys.D1 Then
            Call KEY_TASK(1)
        ElseIf e.KeyCode = Keys.D2 Then
            Call KEY_TASK(2)
        ElseIf e.KeyCode = Keys.D3 Then
            Call KEY_TASK(3)
        ElseIf e.KeyCode = Keys.D4 Then
            Call KEY_TASK(4)
        ElseIf e.KeyCode = Keys.D5 Then
            Call KEY_TASK(5)
        ElseIf e.KeyCode = Keys.D6 Then
            Call KEY_TASK(6)
        ElseIf e.KeyCode = Keys.D7 Then
            Call KEY_TASK(7)
        ElseIf e.KeyCode = Keys.D8 Then
            Call KEY_TASK(8)
        ElseIf e.KeyCode = Keys.D9 Then
            Call KEY_TASK(9)
        ElseIf e.KeyCode = Keys.Back Then
            Call KEY_TASK(11)
        End If
    End Sub

    ''' <summary>
    ''' Clears all eight highlights; every change of focus calls this before SelectFocus so that
    ''' only one label is ever red.
    ''' </summary>
    Public Sub NoFocus()
        LabelCOUNT.BackColor = Color.Black
        LabelAcount.BackColor = Color.Black
        LabelBcount.BackColor = Color.Black
        LabelCcount.BackColor = Color.Black

        LabelDcount.BackColor = Color.Black
        LabelEcount.BackColor = Color.Black
        LabelFcount.BackColor = Color.Black
        LabelTOTALCOUNT.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Values of FocusItem outside 0 to 7 match no case and leave nothing highlighted.
    ''' </summary>
    Public Sub SelectFocus()
        Select Case FocusItem
            Case 0
                LabelCOUNT.BackColor = Color.Red
            Case 1
                LabelAcount.BackColor = Color.Red
            Case 2
                LabelBcount.BackColor = Color.Red
            Case 3
                LabelCcount.BackColor = Color.Red

            Case 4
                LabelTOTALCOUNT.BackColor = Color.Red
            Case 5
                LabelDcount.BackColor = Color.Red
            Case 6
                LabelEcount.BackColor = Color.Red
            Case 7
                LabelFcount.BackColor = Color.Red
        End Select
    End Sub

    ''' <summary>
    ''' Closes the IME on this form so that keys reach the handlers directly; the context is
    ''' released in Finally even if setting the status throws.
    ''' </summary>
    Private Sub changeImeModeNum()
        Dim hIMC As IntPtr
        hIMC = ImmGetContext(Me.Handle)
        Try
            ImmSetOpenStatus(hIMC, 0)
        Finally
            ImmReleaseContext(Me.Handle, hIMC)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the IME again by passing a non-zero status, and releases the context the same way.
    ''' </summary>
    Private Sub restoreImeMode()
        Dim hIMC As IntPtr
        hIMC = ImmGetContext(Me.Handle)
        Try
            ImmSetOpenStatus(hIMC, -1)
        Finally
            ImmReleaseContext(Me.Handle, hIMC)
        End Try
    End Sub


    ''' <summary>
    ''' Folds the session into the totals: the three counts are added to their ALL_COUNT slots and
    ''' the total grows by the shown sum, so 30 and -2 add 28. ResetCount then clears the session so
    ''' it cannot be added twice; BONUS_MODE is kept, so the next session starts again at the bonus
    ''' length.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ALL_COUNT(0) += COUNT(0)
        ALL_COUNT(1) += COUNT(1)
        ALL_COUNT(2) += COUNT(2)
        ALL_TOTAL += BONUS_COUNT + ADJ_COUNT
        Call ResetCount()
        Call DrawText()
    End Sub

    Public Sub ChangeBonusCount()
        ' The label colour marks the selected mode: red for 0, yellow for 1 and blue for 2.
        Select Case BONUS_MODE
            Case 0
                LabelBONUS.ForeColor = Color.Red
            Case 1
                LabelBONUS.ForeColor = Color.Yellow
            Case 2
                LabelBONUS.ForeColor = Color.Blue
        End Select
        ' The selected length feeds the shown game count, and the label shows the bonus name
        ' followed by that number. A shorter length pulls the adjustment up so the sum stays at 0
        ' or more, as KEY_TASK keeps it.
        BONUS_COUNT = BonusGame(BONUS_MODE)
        If BONUS_COUNT + ADJ_COUNT < 0 Then ADJ_COUNT = -BONUS_COUNT
        LabelBONUS.Text = BonusGameName(BONUS_MODE) & BonusGame(BONUS_MODE)
        Call DrawText()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Only OK saves the totals to Main and closes the form; Cancel leaves the form open with
        ' nothing saved.
        If MsgBox("通常モードに戻ります", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Call SetCount()
            Me.Close()
        End If
    End Sub
End Class
