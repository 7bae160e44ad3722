Imports System
Imports System.Windows.Forms
Public Class DialogForm
    ''' <summary>
    ''' Working copies of the current page's values. Edits change only these fields until SetInit
    ''' writes them back to Main, so a path that closes without SetInit leaves Main as it was.
    ''' </summary>
    Private STARTtemp As Int32
    Private DAItemp As Int32
    Private NO_COUNTtemp As Int32
    Private B_TOTALtemp As Int32
    Private PAGEtemp As Int32
    Private DATAtemp As Int32
    ''' <summary>
    ''' Selects the edited field: 0 START_COUNT, 1 NO_COUNT, 2 AC_Label (reset), 3 data selection, 4
    ''' page, 5 DAI_NUMBER. Left and Right step through 0..5 and wrap at both ends.
    ''' </summary>
    Private FocusItem As Int32
    ''' <summary>
    ''' 1 while the on-screen keypad is shown. KEY_TASK then skips the arrow handling, so focus
    ''' cannot move until the keypad is closed again.
    ''' </summary>
    Private InputMode As Int32
    Private COUNTtemp(6) As Int32
    Private B_COUNTtemp(4) As Int32
    ''' <summary>
    ''' Read when the form is built, before Load switches Timer2 off. It records whether the timer
    ''' was running, and each closing path restarts the timer only in that case.
    ''' </summary>
    Private OffTimer As Boolean = Main.Timer2.Enabled
    ''' <summary>
    ''' Set by Enter in KeyDown so that a KT click raised by that same key is swallowed once in
    ''' KT_Click.
    ''' </summary>
    Private KeyPressFlg As Boolean = False

    ''' <summary>
    ''' Copies of SubMain's values. They are read from SubMain regardless of page, so every page
    ''' change reloads the same set.
    ''' </summary>
    Private SubTOTAL As Int32
    Private SubCOUNT(3) As Int32
    Private SubADJ As Int32
    Private SubALL_TOTAL As Int32
    Private SubALL_COUNT(3) As Int32

    Private PreSTART As Int32
    Private PreNO_COUNT As Int32
    Private PreBIG As Int32
    Private PreREG As Int32
    Private PreDAI As Int32

    ''' <summary>
    ''' Value being built by KEY_TASK. It is reloaded from the focused field on each key, so each
    ''' digit or step applies to the value now shown.
    ''' </summary>
    Private ItemData As Int32
    Private org_mode As Int32

    ''' <summary>
    ''' These declares bind to coredll, the Windows CE system library, so the IME calls need that
    ''' platform.
    ''' </summary>
    Private Declare Function ImmGetContext Lib "coredll" Alias "ImmGetContext" (ByVal hWnd As IntPtr) As IntPtr

    Private Declare Function ImmReleaseContext Lib "coredll" Alias "ImmReleaseContext" (ByVal hWnd As IntPtr, ByVal hIMC As IntPtr) As Boolean

    Private Declare Function ImmSetOpenStatus Lib "coredll" Alias "ImmSetOpenStatus" (ByVal himc As IntPtr, ByVal fOpen As Integer) As Integer

    Private Sub DialogForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        ' Reopens the IME on every way out of the dialog, because changeImeModeNum closed it while
        ' the dialog was open.
        restoreImeMode()

    End Sub

    Private Sub DialogForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main timer is paused for as long as the dialog is open.
        If OffTimer Then
            Main.Timer2.Enabled = False
        End If

        changeImeModeNum()

        ' PAGEtemp has to be set before SetTemp, because SetTemp indexes Main's per-page arrays
        ' with it.
        PAGEtemp = Main.PAGE

        SetTemp()

        ' The old highlight is cleared before FocusItem changes, otherwise that field would stay
        ' red.
        NoFocus()
        FocusItem = 0
        SelectFocus()

        DisableInputMode()

        ' Panel1 holds the title list. SelectFocus shows it only while the data field (3) has
        ' focus.
        Panel1.Visible = False

        ' Each label shows the configured title of one data index, 0 to 13.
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


    End Sub

    Public Sub SelectTitle()
        ' Everything is reset to black first, so only the current choice ends up red. A DATAtemp
        ' outside 0..13 leaves every title black.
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

        Select Case DATAtemp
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
        Label1.Text = SetConfig.TitleN(DATAtemp)
    End Sub

    Public Sub SetTemp()
        ' Loads the page given by PAGEtemp from Main. This replaces any unsaved edits to START,
        ' DAI and NO_COUNT.
        STARTtemp = Main.START(PAGEtemp)
        DAItemp = Main.DAI(PAGEtemp)
        NO_COUNTtemp = Main.NO_COUNT(PAGEtemp)
        START_COUNT.Text = STARTtemp
        DAI_NUMBER.Text = DAItemp
        NO_COUNT.Text = NO_COUNTtemp

        DrawText()

        ' The counts cannot be edited here. They are carried along so that SetInit writes them
        ' back unchanged, or as zero after SettingClear.
        COUNTtemp(0) = Main.COUNT(PAGEtemp, 0)
        COUNTtemp(1) = Main.COUNT(PAGEtemp, 1)
        COUNTtemp(2) = Main.COUNT(PAGEtemp, 2)
        COUNTtemp(3) = Main.COUNT(PAGEtemp, 3)
        COUNTtemp(4) = Main.COUNT(PAGEtemp, 4)
        COUNTtemp(5) = Main.COUNT(PAGEtemp, 5)
        B_COUNTtemp(0) = Main.B_COUNT(PAGEtemp, 0)
        B_COUNTtemp(1) = Main.B_COUNT(PAGEtemp, 1)
        B_COUNTtemp(2) = Main.B_COUNT(PAGEtemp, 2)
        B_COUNTtemp(3) = Main.B_COUNT(PAGEtemp, 3)
        B_TOTALtemp = Main.B_TOTAL(PAGEtemp)
        ' The data selection is stored per page, so moving to another page also changes the
        ' highlighted title.
        DATAtemp = Main.SelectData(PAGEtemp)
        Label1.Text = SetConfig.TitleN(DATAtemp)

        SubTOTAL = SubMain.TOTAL
        SubCOUNT(0) = SubMain.COUNT(0)
        SubCOUNT(1) = SubMain.COUNT(1)
        SubCOUNT(2) = SubMain.COUNT(2)
        SubADJ = SubMain.ADJ_COUNT
        SubALL_TOTAL = SubMain.ALL_TOTAL
        SubALL_COUNT(0) = SubMain.ALL_COUNT(0)
        SubALL_COUNT(1) = SubMain.ALL_COUNT(1)
        SubALL_COUNT(2) = SubMain.ALL_COUNT(2)

    End Sub

    Public Sub DrawText()
        START_COUNT.Text = STARTtemp
        DAI_NUMBER.Text = DAItemp
        NO_COUNT.Text = NO_COUNTtemp
        ' PAGEtemp counts from 0 but is shown from 1. For example, page index 0 is displayed as
        ' "1".
        PAGE_LabelD.Text = PAGEtemp + 1
    End Sub

    Public Sub EnableInputMode()
        InputMode = 1
        Key10enable()
        ItemData = 0
    End Sub

    Public Sub DisableInputMode()
        InputMode = 0
        Key10disable()
    End Sub

    ''' <summary>
    ''' Handles one key code: 0-9 digits, 10 Enter, 12 Up, 13 Left, 14 Down, 15 Right, 16 clear. The
    ''' hardware keys, the keypad buttons and the form's key events all end up here.
    ''' </summary>
    Public Sub KEY_TASK(ByVal kb As Int32)
        ItemData = 0

        If kb = 10 Then
            Select Case FocusItem
                Case 2
                    ' Only the working copies are zeroed. They reach Main only when the dialog is
                    ' later saved with Enter or MenuItem2.
                    If MsgBox("設定を初期化します", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                        SettingClear()
                    End If
                    ' The closed box hands the focus back to KT, which is disabled off START, so the
                    ' form takes it and the keys still reach it.
                    Focus()
                    Exit Sub
                Case Else
                    ' Any other focus saves the working copies to Main, closes the IME, restores
                    ' the timer and closes the form.
                    SetInit()
                    changeImeModeNum()

                    If OffTimer Then
                        Main.Timer2.Enabled = True
                    End If

                    Me.Close()
            End Select
        End If

        ' Loads the current value of the focused field so that digits are appended to it. Field 2
        ' has no value, so ItemData stays 0.
        Select Case FocusItem
            Case 0
                ItemData = STARTtemp
            Case 1
                ItemData = NO_COUNTtemp
            Case 3
                ItemData = DATAtemp
            Case 4
                ItemData = PAGEtemp
            Case 5
                ItemData = DAItemp
        End Select

        '*******      クリア     *******
        If kb = 16 Then
            ' Clear zeroes the value. The field is then set to 0 by the range check below.
            ItemData = 0
        End If

        '*******     数字キーの処理    *******
        If kb >= 0 And kb <= 9 Then

            ' Appends a digit. For example, START 123 and key 4 give 1234, which is accepted. A
            ' further 5 gives 12345, which fails the 0..9999 check, so START stays 1234.
            ItemData = ItemData * 10 + kb

        End If

        ' Arrow keys act only while the keypad is hidden.
        If InputMode = 0 Then

            '*******     方向キー    *******
            If kb = 15 Or kb = 13 Then
                NoFocus()
                If kb = 13 Then         '左
                    FocusItem -= 1
                    ' For example, Left on field 0 gives -1, which wraps to 5, the DAI field.
                    If FocusItem < 0 Then FocusItem = 5
                End If
                If kb = 15 Then         '右
                    FocusItem += 1
                    If FocusItem > 5 Then FocusItem = 0
                End If
                SelectFocus()
                Exit Sub
            End If


            ' The data field uses its own branch. It never reaches the numeric checks below, and
            ' it redraws only the title list.
            If FocusItem = 3 Then
                '***********DATA部分***********
                If kb = 12 Then             '上
                    ' Up lowers the index and Down raises it. This makes the selection move the
                    ' same way as the list shown in Panel1.
                    ItemData -= 1
                End If
                If kb = 14 Then             '下
                    ItemData += 1
                End If
                ' An index outside 0..DataMax is dropped, so stepping past either end leaves the
                ' selection where it is.
                If ItemData >= 0 And ItemData <= DataMax Then
                    DATAtemp = ItemData
                End If
                SelectTitle()
                Exit Sub
            End If

            '*******     上下キー    *******
            If kb = 12 Then             '上
                ' On the numeric fields Up adds one and Down subtracts one. The range checks below
                ' then decide whether the new value is kept.
                ItemData += 1
            End If
            If kb = 14 Then             '下
                ItemData -= 1
            End If
        End If

        Select Case FocusItem
            Case 0
                ' A value outside 0..9999 is dropped and the field keeps its old value.
                If ItemData >= 0 And ItemData <= 9999 Then
                    STARTtemp = ItemData
                End If
            Case 1
                If ItemData >= 0 And ItemData <= 9999 Then
                    NO_COUNTtemp = ItemData
                End If
            Case 4
                ' The page wraps between 0 and 9. For example, Up on index 9 gives 10, which
                ' becomes 0, and Down on 0 gives 9. A digit 5 on page index 3 gives 35, which also
                ' becomes 0.
                If ItemData > 9 Then
                    ItemData = 0
                End If
                If ItemData < 0 Then
                    ItemData = 9
                End If
                If ItemData >= 0 And ItemData <= 10 Then
                    PAGEtemp = ItemData
                End If
                ' Changing the page reloads every working copy from Main. Unsaved edits to the
                ' previous page are lost.
                SetTemp()
            Case 5
                If ItemData >= 0 And ItemData <= 9999 Then
                    DAItemp = ItemData
                End If
        End Select

        ' Redraws the numbers and the focus highlight after every change.
        DrawText()
        SelectFocus()
    End Sub


    Private Sub K1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K1.Click
        KEY_TASK(1)
    End Sub

    Private Sub K2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K2.Click
        KEY_TASK(2)
    End Sub

    Private Sub K3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K3.Click
        KEY_TASK(3)
    End Sub

    Private Sub K4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K4.Click
        KEY_TASK(4)
    End Sub

    Private Sub K5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K5.Click
        KEY_TASK(5)
    End Sub

    Private Sub K6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K6.Click
        KEY_TASK(6)
    End Sub

    Private Sub K7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K7.Click
        KEY_TASK(7)
    End Sub

    Private Sub K8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K8.Click
        KEY_TASK(8)
    End Sub

    Private Sub K9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K9.Click
        KEY_TASK(9)
    End Sub

    Private Sub K0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K0.Click
        KEY_TASK(0)
    End Sub

    Private Sub KC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KC.Click
        KEY_TASK(16)
    End Sub

    Private Sub DialogForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim KEY As String

        '############数字キー###########
        KEY = e.KeyChar
        ' Digits are compared as one-character strings, so only "0" to "9" get through.
        If "0" <= KEY And KEY <= "9" Then
            ' Asc("7") is 55, and 55 - 48 gives code 7.
            KEY_TASK(Asc(KEY) - 48)
        ElseIf Asc(KEY) = 8 Then
            ' Backspace (character 8) acts as the clear key.
            KEY_TASK(16)
        End If

    End Sub

    ''' <summary>
    ''' Up, Left, Down and Right become task codes 12, 13, 14 and 15.
    ''' The IME is closed again on each key.
    ''' </summary>
    Private Sub DialogForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        changeImeModeNum()

        '##########特殊キー###########
        If e.KeyCode = Keys.Up Then
            '上キー
            KEY_TASK(12)

        End If
        If e.KeyCode = Keys.Left Then
            '左キー
            KEY_TASK(13)

        End If
        If e.KeyCode = Keys.Down Then
            '下キー
            KEY_TASK(14)

        End If
        If e.KeyCode = Keys.Right Then
            '右キー
            KEY_TASK(15)

        End If

        If e.KeyCode = Keys.Enter Then
            ' Marked so that a KT click caused by this Enter is ignored. ProcessDialogKey clears
            ' the flag after dispatching, because in that route no click follows.
            KeyPressFlg = True
            KEY_TASK(10)
        End If

        If e.KeyCode = Keys.F8 Then
            KEY_TASK(11)
        End If
        If e.KeyCode = Keys.F9 Then
            KEY_TASK(17)
        End If
    End Sub

    ''' <summary>
    ''' Desktop Windows Forms hands the arrows and Enter to the focused button (focus move, click)
    ''' before KeyDown. They go to DialogForm_KeyDown instead, and no KT click follows for
    ''' KeyPressFlg.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter
                OnKeyDown(New KeyEventArgs(keyData))
                KeyPressFlg = False
                Return True
        End Select
        ' All other keys get the default dialog handling.
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>
    ''' PAGEtemp and DATAtemp are left as they are. The cleared values therefore apply to the
    ''' current page and keep its data selection.
    ''' </summary>
    Public Sub SettingClear()
        STARTtemp = 0
        DAItemp = 0
        NO_COUNTtemp = 0
        START_COUNT.Text = STARTtemp
        DAI_NUMBER.Text = DAItemp
        NO_COUNT.Text = NO_COUNTtemp

        COUNTtemp(0) = 0
        COUNTtemp(1) = 0
        COUNTtemp(2) = 0
        COUNTtemp(3) = 0
        COUNTtemp(4) = 0
        COUNTtemp(5) = 0
        B_COUNTtemp(0) = 0
        B_COUNTtemp(1) = 0
        B_COUNTtemp(2) = 0
        B_COUNTtemp(3) = 0
        B_TOTALtemp = 0

        SubTOTAL = 0
        SubCOUNT(0) = 0
        SubCOUNT(1) = 0
        SubCOUNT(2) = 0
        SubADJ = 0
        SubALL_TOTAL = 0
        SubALL_COUNT(0) = 0
        SubALL_COUNT(1) = 0
        SubALL_COUNT(2) = 0

    End Sub

    Public Sub SetInit()
        ' Main is switched to the edited page, so the main screen shows the page that was just
        ' saved.
        Main.PAGE = PAGEtemp

        Main.START(PAGEtemp) = STARTtemp
        Main.DAI(PAGEtemp) = DAItemp
        Main.NO_COUNT(PAGEtemp) = NO_COUNTtemp
        ' The total is derived rather than entered. For example, START 100 and NO_COUNT 5 give
        ' 105.
        Main.TOTAL(PAGEtemp) = STARTtemp + NO_COUNTtemp
        Main.COUNT(PAGEtemp, 0) = COUNTtemp(0)
        Main.COUNT(PAGEtemp, 1) = COUNTtemp(1)
        Main.COUNT(PAGEtemp, 2) = COUNTtemp(2)
        Main.COUNT(PAGEtemp, 3) = COUNTtemp(3)
        Main.COUNT(PAGEtemp, 4) = COUNTtemp(4)
        Main.COUNT(PAGEtemp, 5) = COUNTtemp(5)
        Main.B_TOTAL(PAGEtemp) = B_TOTALtemp
        Main.B_COUNT(PAGEtemp, 0) = B_COUNTtemp(0)
        Main.B_COUNT(PAGEtemp, 1) = B_COUNTtemp(1)
        Main.B_COUNT(PAGEtemp, 2) = B_COUNTtemp(2)
        Main.B_COUNT(PAGEtemp, 3) = B_COUNTtemp(3)
        Main.SelectData(PAGEtemp) = DATAtemp

        ' SubMain's values are written back the same way, whatever page is selected.
        SubMain.TOTAL = SubTOTAL
        SubMain.COUNT(0) = SubCOUNT(0)
        SubMain.COUNT(1) = SubCOUNT(1)
        SubMain.COUNT(2) = SubCOUNT(2)
        SubMain.ADJ_COUNT = SubADJ
        SubMain.ALL_TOTAL = SubALL_TOTAL
        SubMain.ALL_COUNT(0) = SubALL_COUNT(0)
        SubMain.ALL_COUNT(1) = SubALL_COUNT(1)
        SubMain.ALL_COUNT(2) = SubALL_COUNT(2)

        ' The chosen data index is also handed to SetConfig.
        SetConfig.ChangeData(DATAtemp)
    End Sub

    Public Sub NoFocus()
        ' Restores the normal colours of the field that is losing focus. AC_Label goes back to
        ' gray and the data label only changes its text colour.
        Select Case FocusItem
            Case 0
                START_COUNT.BackColor = Color.Black
            Case 1
                NO_COUNT.BackColor = Color.Black
            Case 2
                AC_Label.BackColor = Color.Gray
            Case 3
                Label1.ForeColor = Color.Black
            Case 4
                PAGE_LabelD.BackColor = Color.Black
            Case 5
                DAI_NUMBER.BackColor = Color.Black
            Case Else
        End Select
    End Sub


    Public Sub SelectFocus()
        Select Case FocusItem
            Case 0
                START_COUNT.BackColor = Color.Red
                ' KT can be used only on START_COUNT, so the keypad can be opened only from that
                ' field.
                KT.Enabled = True
                Panel1.Visible = False
            Case 1
                NO_COUNT.BackColor = Color.Red
                Panel1.Visible = False
                KT.Enabled = False
            Case 2
                AC_Label.BackColor = Color.Red
                Panel1.Visible = False
                KT.Enabled = False
            Case 3
                Label1.ForeColor = Color.Red
                ' The title list is shown and the current choice is marked red as soon as the data
                ' field gets focus.
                Panel1.Visible = True
                SelectTitle()
                KT.Enabled = False
            Case 4
                PAGE_LabelD.BackColor = Color.Red
                Panel1.Visible = False
                KT.Enabled = False
            Case 5
                DAI_NUMBER.BackColor = Color.Red
                Panel1.Visible = False
                KT.Enabled = False
            Case Else
        End Select
    End Sub
    
    Public Sub Key10enable()
        ' The keypad buttons call KEY_TASK with the same codes as the physical keys. KC sends 16
        ' (clear).
        K1.Visible = True
        K2.Visible = True
        K3.Visible = True
        K4.Visible = True
        K5.Visible = True
        K6.Visible = True
        K7.Visible = True
        K8.Visible = True
        K9.Visible = True
        K0.Visible = True
        KC.Visible = True
    End Sub

    Public Sub Key10disable()
        K1.Visible = False
        K2.Visible = False
        K3.Visible = False
        K4.Visible = False
        K5.Visible = False
        K6.Visible = False
        K7.Visible = False
        K8.Visible = False
        K9.Visible = False
        K0.Visible = False
        KC.Visible = False
    End Sub

    ''' <summary>
    ''' Open status 0 closes the IME, so keys arrive as plain characters for the digit handler.
    ''' </summary>
    Private Sub changeImeModeNum()

        ' The context is released in Finally, so it is freed even if setting the status throws.
        Dim handle As IntPtr = ImmGetContext(Me.Handle)
        Try
            ImmSetOpenStatus(handle, 0)
        Finally
            ImmReleaseContext(Me.Handle, handle)
        End Try

    End Sub

    Private Sub restoreImeMode()
        '---入力モードを編集する関数のコピーです---
        Dim handle As IntPtr = ImmGetContext(Me.Handle)
        Try
            ' A nonzero open status opens the IME again.
            ImmSetOpenStatus(handle, -1)
        Finally
            ImmReleaseContext(Me.Handle, handle)
        End Try
    End Sub

    ''' <summary>
    ''' CANCEL closes without SetInit, so every edit and reset is discarded. Answered Cancel, the
    ''' form takes the focus back, as after the RESET box.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Answering OK restores the timer and closes the form without saving.
        If MsgBox("取り消します", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            If OffTimer Then
                Main.Timer2.Enabled = True
            End If
            Me.Close()
        Else
            Focus()
        End If
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Does the same as Enter on any field other than the reset label.
        SetInit()
        changeImeModeNum()

        If OffTimer Then
            Main.Timer2.Enabled = True
        End If

        Me.Close()
    End Sub

    Private Sub KT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KT.Click

        ' The flag is cleared here, so only one click is swallowed per Enter.
        If KeyPressFlg Then
            KeyPressFlg = False
            Exit Sub
        End If

        ' Toggles the keypad. "Close" is shown while the keypad is open. Closing it also closes
        ' the IME again, because the keypad input left the IME state unchanged.
        If InputMode = 0 Then
            KT.Text = "Close"
            EnableInputMode()
        Else
            KT.Text = "Touch"
            DisableInputMode()
            changeImeModeNum()
        End If

    End Sub

End Class
