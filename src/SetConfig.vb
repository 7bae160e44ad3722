''' <summary>
''' Loads fourteen embedded configuration texts into per-slot arrays and later copies one chosen
''' slot onto the Main and SubMain forms. ReadConfig passes each resource text to SetConfigData.
''' SetConfigData first resets the slot with ClearData, then parses lines of the form
''' SECTION.key=value. It hands DATA and BONUS_DATA rows to SetDataN and SetBonusDataN, and color
''' words to SelectColor or SelectCursorColor. ChangeData then pushes slot N's values into the
''' forms' fields, labels and menu item, so it has to run after ReadConfig has filled that slot. The
''' first index of every per-slot array is the slot number N.
''' </summary>
Module SetConfig
    ''' <summary>
    ''' Highest slot index filled by ReadConfig; slots run from 0 up to this value.
    ''' </summary>
    Public DataMax As Integer
    ''' <summary>
    ''' One background color per slot for each of the six counters: LabelAcolor belongs to COUNT1
    ''' and so on through LabelFcolor for COUNT6. ChangeData applies them to Main.LabelA through
    ''' Main.LabelF.
    ''' </summary>
    Dim LabelAcolor(14) As Color
    Dim LabelBcolor(14) As Color
    Dim LabelCcolor(14) As Color
    Dim LabelDcolor(14) As Color
    Dim LabelEcolor(14) As Color
    Dim LabelFcolor(14) As Color

    ''' <summary>
    ''' Names of the DATA1..DATA7 rows for each slot; ChangeData shows indexes 0 to 6 on
    ''' Main.LabelMix1 through Main.LabelMix7.
    ''' </summary>
    Public ItemNameN(14, 7) As String
    Public TitleN(14) As String
    Dim CursorColorN(14) As Color
    ''' <summary>
    ''' Names of COUNT1..COUNT6 for each slot, at indexes 0 to 5, copied to Main.KeyLabel.
    ''' </summary>
    Dim KeyLabelN(14, 6) As String
    ''' <summary>
    ''' Per-counter 0/1 flags; the parser sets one to 1 only when the configuration value is exactly
    ''' "1", and otherwise leaves the ClearData zero in place.
    ''' </summary>
    Dim NoCountEnableN(14, 6) As Byte
    Dim StartMinusN(14, 6) As Integer
    Public BonusEnableN(14) As Integer
    Public BonusNameN(14) As String
    ''' <summary>
    ''' Integer values from the BONUS section's game1..game3 keys, at indexes 0 to 2.
    ''' </summary>
    Dim BonusGameN(14, 3) As Integer
    Dim BGamenameN(14, 3) As String
    ''' <summary>
    ''' Colors and texts of the BONUS_KOYAKU1..3 sections. ChangeData writes each text and color to
    ''' two SubMain controls.
    ''' </summary>
    Dim BLabelDcolor(14) As Color
    Dim BLabelEcolor(14) As Color
    Dim BLabelFcolor(14) As Color
    Dim BLabelD(14) As String
    Dim BLabelE(14) As String
    Dim BLabelF(14) As String
    ''' <summary>
    ''' For each slot and DATA row, these hold the enable, nocount and start flags, up to six
    ''' counter flags and up to six ratio values. The third index of MixYakuN and PROBN is the
    ''' position in the comma-separated list.
    ''' </summary>
    Public RateEnableN(14, 7) As Integer
    Dim MixNoCountEnableN(14, 7) As Byte
    Dim MixStartMinusN(14, 7) As Byte
    Dim MixYakuN(14, 7, 6) As Byte
    Public PROBN(14, 7, 6) As Double
    ''' <summary>
    ''' The same layout for the four BONUS_DATA rows; BMixYakuN receives at most three counter flags
    ''' per row.
    ''' </summary>
    Public BRateEnableN(14, 4) As Byte
    Public BItemNameN(14, 4) As String
    Dim BMixYakuN(14, 4, 4) As Integer
    Public PROB2N(14, 4, 6) As Double
    Sub ReadConfig()
        ' Has to agree with the last slot number loaded below, slot 13.
        DataMax = 13
        SetConfigData(My.Resources.data0, 0)
        SetConfigData(My.Resources.data1, 1)
        SetConfigData(My.Resources.data2, 2)
        SetConfigData(My.Resources.data3, 3)
        SetConfigData(My.Resources.data4, 4)
        SetConfigData(My.Resources.data5, 5)
        SetConfigData(My.Resources.data6, 6)
        SetConfigData(My.Resources.data7, 7)
        SetConfigData(My.Resources.data8, 8)
        SetConfigData(My.Resources.data9, 9)
        SetConfigData(My.Resources.data10, 10)
        SetConfigData(My.Resources.data11, 11)
        SetConfigData(My.Resources.data12, 12)
        SetConfigData(My.Resources.data13, 13)
    End Sub
    ''' <summary>
    ''' Resets slot N to defaults before its text is parsed. The flag parsers only ever write 1, and
    ''' the ratio parsers only write the positions they are given, so anything a text does not
    ''' mention keeps the value set here. That means flags 0, ratios 0, most names empty, the title
    ''' "KatiKati" and a red cursor.
    ''' </summary>
    Sub ClearData(ByVal N As Integer)
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 5
            NoCountEnableN(N, i) = 0
            StartMinusN(N, i) = 0
        Next
        ' Zeroes rows 0 to 6 and list positions 0 to 5, the same ranges that ChangeData copies to
        ' Main.
        For i = 0 To 6
            MixNoCountEnableN(N, i) = 0
            MixStartMinusN(N, i) = 0
        Next
        For i = 0 To 6
            RateEnableN(N, i) = 0
            For j = 0 To 5
                PROBN(N, i, j) = 0
                MixYakuN(N, i, j) = 0
            Next
        Next
        ' Four bonus rows, with counter positions 0 to 3 and ratio positions 0 to 5 cleared.
        For i = 0 To 3
            BRateEnableN(N, i) = 0
            For j = 0 To 3
                BMixYakuN(N, i, j) = 0
            Next
            For j = 0 To 5
                PROB2N(N, i, j) = 0
            Next
        Next
        TitleN(N) = "KatiKati"
        CursorColorN(N) = Color.Red
        BonusEnableN(N) = 0
        KeyLabelN(N, 0) = ""
        KeyLabelN(N, 1) = ""
        KeyLabelN(N, 2) = ""
        KeyLabelN(N, 3) = ""
        KeyLabelN(N, 4) = "BIG"
        KeyLabelN(N, 5) = "REG"
        LabelAcolor(N) = Color.Crimson
        LabelBcolor(N) = Color.Green
        LabelCcolor(N) = Color.Yellow
        LabelDcolor(N) = Color.DarkGray
        LabelEcolor(N) = Color.DarkGray
        LabelFcolor(N) = Color.DarkGray
        ' Only the first three row names get a default; rows 3 to 6 stay blank unless the text
        ' names them.
        ItemNameN(N, 0) = "BONUS"
        ItemNameN(N, 1) = "BIG"
        ItemNameN(N, 2) = "REG"
        ItemNameN(N, 3) = ""
        ItemNameN(N, 4) = ""
        ItemNameN(N, 5) = ""
        ItemNameN(N, 6) = ""
        BonusEnableN(N) = 0
        BonusNameN(N) = "BONUS"
        BonusGameN(N, 0) = 0
        BonusGameN(N, 1) = 0
        BonusGameN(N, 2) = 0
        BGamenameN(N, 0) = ""
        BGamenameN(N, 1) = ""
        BGamenameN(N, 2) = ""
        BLabelDcolor(N) = Color.Crimson
        BLabelEcolor(N) = Color.Green
        BLabelFcolor(N) = Color.Yellow
        BLabelD(N) = ""
        BLabelE(N) = ""
        BLabelF(N) = ""
        BItemNameN(N, 0) = ""
        BItemNameN(N, 1) = ""
        BItemNameN(N, 2) = ""
        BItemNameN(N, 3) = ""
    End Sub
    ''' <summary>
    ''' Copies slot N into Main and SubMain. The values only flow from the slot to the forms, so
    ''' edits on the forms leave the slot unchanged, and calling this again restores the slot's
    ''' values.
    ''' </summary>
    Sub ChangeData(ByVal N As Integer)
        Dim i As Integer
        Dim j As Integer
        Main.CursorColor = CursorColorN(N)
        ' Written out per counter because each counter has its own label control; j is reused as
        ' the counter index 0 to 5.
        j = 0
        Main.KeyLabel(j) = KeyLabelN(N, j)
        Main.LabelA.BackColor = LabelAcolor(N)
        Main.NoCountEnable(j) = NoCountEnableN(N, j)
        Main.StartMinus(j) = StartMinusN(N, j)
        j = 1
        Main.KeyLabel(j) = KeyLabelN(N, j)
        Main.LabelB.BackColor = LabelBcolor(N)
        Main.NoCountEnable(j) = NoCountEnableN(N, j)
        Main.StartMinus(j) = StartMinusN(N, j)
        j = 2
        Main.KeyLabel(j) = KeyLabelN(N, j)
        Main.LabelC.BackColor = LabelCcolor(N)
        Main.NoCountEnable(j) = NoCountEnableN(N, j)
        Main.StartMinus(j) = StartMinusN(N, j)
        j = 3
        Main.KeyLabel(j) = KeyLabelN(N, j)
        Main.LabelD.BackColor = LabelDcolor(N)
        Main.NoCountEnable(j) = NoCountEnableN(N, j)
        Main.StartMinus(j) = StartMinusN(N, j)
        j = 4
        Main.KeyLabel(j) = KeyLabelN(N, j)
        Main.LabelE.BackColor = LabelEcolor(N)
        Main.NoCountEnable(j) = NoCountEnableN(N, j)
        Main.StartMinus(j) = StartMinusN(N, j)
        j = 5
        Main.KeyLabel(j) = KeyLabelN(N, j)
        Main.LabelF.BackColor = LabelFcolor(N)
        Main.NoCountEnable(j) = NoCountEnableN(N, j)
        Main.StartMinus(j) = StartMinusN(N, j)

        ' Seven DATA rows, each with six ratio and counter positions.
        For i = 0 To 6
            Main.RateEnable(i) = RateEnableN(N, i)
            Main.MixNoCountEnable(i) = MixNoCountEnableN(N, i)
            Main.MixStartMinus(i) = MixStartMinusN(N, i)
            For j = 0 To 5
                Main.PROB(i, j) = PROBN(N, i, j)
                Main.MixYaku(i, j) = MixYakuN(N, i, j)
            Next
        Next
        SubMain.BonusEnable = BonusEnableN(N)
        SubMain.BonusName = BonusNameN(N)
        SubMain.BonusGame(0) = BonusGameN(N, 0)
        SubMain.BonusGame(1) = BonusGameN(N, 1)
        SubMain.BonusGame(2) = BonusGameN(N, 2)
        SubMain.BonusGameName(0) = BGamenameN(N, 0)
        SubMain.BonusGameName(1) = BGamenameN(N, 1)
        SubMain.BonusGameName(2) = BGamenameN(N, 2)
        ' Each koyaku text and color is set on both a label and its matching K control, so the two
        ' always show the same thing.
        SubMain.LabelD.Text = BLabelD(N)
        SubMain.K2.Text = BLabelD(N)
        SubMain.LabelD.BackColor = BLabelDcolor(N)
        SubMain.K2.BackColor = BLabelDcolor(N)
        SubMain.LabelE.Text = BLabelE(N)
        SubMain.K3.Text = BLabelE(N)
        SubMain.LabelE.BackColor = BLabelEcolor(N)
        SubMain.K3.BackColor = BLabelEcolor(N)
        SubMain.LabelF.Text = BLabelF(N)
        SubMain.K4.Text = BLabelF(N)
        SubMain.LabelF.BackColor = BLabelFcolor(N)
        SubMain.K4.BackColor = BLabelFcolor(N)
        ' Four bonus rows, each with six ratio values but only three counter flags.
        For i = 0 To 3
            SubMain.RateEnable(i) = BRateEnableN(N, i)
            SubMain.ItemName(i) = BItemNameN(N, i)
            For j = 0 To 5
                SubMain.PROB2(i, j) = PROB2N(N, i, j)
            Next
            For j = 0 To 2
                SubMain.MixYaku(i, j) = BMixYakuN(N, i, j)
            Next
        Next
        Main.LabelMix1.Text = ItemNameN(N, 0)
        Main.LabelMix2.Text = ItemNameN(N, 1)
        Main.LabelMix3.Text = ItemNameN(N, 2)
        Main.LabelMix4.Text = ItemNameN(N, 3)
        Main.LabelMix5.Text = ItemNameN(N, 4)
        Main.LabelMix6.Text = ItemNameN(N, 5)
        Main.LabelMix7.Text = ItemNameN(N, 6)
        Main.LabelTITLE.Text = TitleN(N)
        ' With bonus disabled, the menu item is blank and disabled. Otherwise it shows the bonus
        ' name plus an arrow and stays enabled unless Main.PageChangeMode is 1. For example, a
        ' name "BONUS" with PageChangeMode 0 gives "BONUS⇒", enabled.
        If SubMain.BonusEnable = 0 Then
            Main.MenuItemMode.Enabled = False
            Main.MenuItemMode.Text = ""
        Else
            Main.MenuItemMode.Enabled = True
            Main.MenuItemMode.Text = SubMain.BonusName & "⇒"
            If Main.PageChangeMode = 1 Then
                Main.MenuItemMode.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies one key of DATA row i in slot N. A key matches only in its all-lowercase or
    ''' capitalized spelling; any other key or spelling is ignored.
    ''' </summary>
    Sub SetDataN(ByVal itemName As String, ByVal itemData As String, ByVal i As Integer, ByVal N As Integer)
        Dim buhin() As String = Nothing
        Dim k As Integer
        Dim j As Integer
        Select Case itemName
            Case "enable", "Enable"
                If itemData = "1" Then
                    RateEnableN(N, i) = 1
                End If
            Case "name", "Name"
                ItemNameN(N, i) = itemData
            Case "nocount", "Nocount"
                If itemData = "1" Then
                    MixNoCountEnableN(N, i) = 1
                End If
            Case "start", "Start"
                If itemData = "1" Then
                    MixStartMinusN(N, i) = 1
                End If
            Case "Ratio", "ratio"
                ' Takes at most six comma-separated values. For example, "1.5, 2 ,3" puts 1.5, 2
                ' and 3 in positions 0 to 2, while positions 3 to 5 keep their earlier values and
                ' any seventh entry is dropped. A value that is not a number throws; the exception
                ' reaches SetConfigData's Try, which ends parsing of the whole text.
                buhin = itemData.Split(",")
                k = buhin.Length
                If k > 6 Then
                    k = 6
                End If
                For j = 0 To k - 1
                    ' Ratios are written with a dot, whatever the device's culture. An empty entry,
                    ' as in "1,,2", throws.
                    PROBN(N, i, j) = Double.Parse(Trim(buhin(j)), Globalization.CultureInfo.InvariantCulture)
                Next
            Case "counter", "Counter"
                buhin = itemData.Split(",")
                k = buhin.Length
                If k > 6 Then
                    k = 6
                End If
                ' For example, "1, 0,1" sets the flags at positions 0 and 2; any entry other than
                ' "1" after trimming leaves its flag unchanged.
                For j = 0 To k - 1
                    If Trim(buhin(j)) = "1" Then
                        MixYakuN(N, i, j) = 1
                    End If
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Same scheme as SetDataN, for BONUS_DATA row i. It has no nocount or start keys, and its
    ''' counter list is capped at three entries.
    ''' </summary>
    Sub SetBonusDataN(ByVal itemName As String, ByVal itemData As String, ByVal i As Integer, ByVal N As Integer)
        Dim buhin() As String = Nothing
        Dim k As Integer
        Dim j As Integer
        Select Case itemName
            Case "enable", "Enable"
                If itemData = "1" Then
                    BRateEnableN(N, i) = 1
                End If
            Case "name", "Name"
                BItemNameN(N, i) = itemData
            Case "Ratio", "ratio"
                buhin = itemData.Split(",")
                k = buhin.Length
                If k > 6 Then
                    k = 6
                End If
                For j = 0 To k - 1
                    ' Uses invariant culture, so "0.5" reads as one half whatever the system's
                    ' decimal separator is.
                    PROB2N(N, i, j) = Double.Parse(Trim(buhin(j)), Globalization.CultureInfo.InvariantCulture)
                Next
            Case "counter", "Counter"
                buhin = itemData.Split(",")
                k = buhin.Length
                ' The cap of three matches ChangeData, which copies only counter positions 0 to 2
                ' to SubMain.
                If k > 3 Then
                    k = 3
                End If
                For j = 0 To k - 1
                    If Trim(buhin(j)) = "1" Then
                        BMixYakuN(N, i, j) = 1
                    End If
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Maps each of seven fixed color words to a label color. Any other text, including an empty
    ''' value, gives DarkGray, the same color ClearData uses for COUNT4 to COUNT6.
    ''' </summary>
    Function SelectColor(ByVal item As String) As Color
        If item = "赤" Then
            Return Color.Crimson
        ElseIf item = "青" Then
            Return Color.Blue
        ElseIf item = "緑" Then
            Return Color.Green
        ElseIf item = "黄" Then
            Return Color.Yellow
        ElseIf item = "白" Then
            Return Color.White
        ElseIf item = "橙" Then
            Return Color.Orange
        ElseIf item = "黒" Then
            Return Color.Black
        Else
            Return Color.DarkGray
        End If
    End Function
    ''' <summary>
    ''' Gives lighter shades for the same words as SelectColor. It has no case for the seventh word
    ''' SelectColor accepts, so that word yields LightGray like any unknown text.
    ''' </summary>
    Function SelectCursorColor(ByVal item As String) As Color
        If item = "赤" Then
            Return Color.Red
        ElseIf item = "青" Then
            Return Color.LightBlue
        ElseIf item = "緑" Then
            Return Color.LightGreen
        ElseIf item = "黄" Then
            Return Color.LightYellow
        ElseIf item = "白" Then
            Return Color.GhostWhite
        ElseIf item = "橙" Then
            Return Color.Orange
        Else
            Return Color.LightGray
        End If
    End Function

    ''' <summary>
    ''' Parses one configuration text into slot N. Each line is SECTION.key=value, optionally
    ''' followed by a comment after an apostrophe. Unknown sections and keys are skipped silently.
    ''' Any exception inside the loop, for example from Double.Parse or Integer.Parse, is caught
    ''' without notice and ends parsing, leaving the values read so far on top of the ClearData
    ''' defaults.
    ''' </summary>
    Sub SetConfigData(ByVal ConfigText As String, ByVal N As Integer)
        Dim bufhin() As String
        Dim bufhin2() As String
        Dim bufhin3() As String
        Dim bufstring As String
        ' The configuration text is read line by line from memory.
        Dim sr As New System.IO.StringReader(ConfigText)
        Dim sbuf As String
        Dim i As Integer
        ' The first line is read before ClearData runs, and the slot is reset whatever the text
        ' holds, so even a text with no usable lines leaves clean defaults.
        bufstring = sr.ReadLine()
        ClearData(N)
        Try
            Do Until IsNothing(bufstring)
                ' A line reading END, ignoring surrounding spaces, stops parsing; later lines are
                ' never looked at.
                If Trim(bufstring) = "END" Then
                    Exit Do
                End If
                ' The first character after trimming decides whether the line is a comment or
                ' section header to skip.
                sbuf = Trim(bufstring)(0)
                If (sbuf = "'" Or sbuf = "/" Or sbuf = "[") Then
                    bufstring = sr.ReadLine()
                    Continue Do
                End If
                ' Example: "DATA1.ratio = 1.5,2 'x" splits into "DATA1.ratio " and " 1.5,2 'x".
                ' The left part splits into "DATA1" and "ratio ", and the comment and spaces are
                ' then stripped, giving SetDataN("ratio", "1.5,2", 0, N). Only the text between
                ' the first and second "=" is used, and only the first two dot-separated parts on
                ' the left.
                bufhin = bufstring.Split("=")
                bufhin2 = bufhin(0).Split(".")
                If bufhin.Length < 2 Or bufhin2.Length < 2 Then
                    bufstring = sr.ReadLine()  'メモリ単位x.y=zzzかくにんよう。足りないときは次の行をよむ
                    Continue Do
                End If
                ' Everything after the first apostrophe is dropped, so a value itself cannot
                ' contain one.
                bufhin3 = bufhin(1).Split("'")
                bufhin(1) = Trim(bufhin3(0))
                bufhin2(0) = Trim(bufhin2(0))
                bufhin2(1) = Trim(bufhin2(1))
                ' Section names must match exactly, including case, unlike the keys, which accept
                ' two spellings.
                Select Case bufhin2(0)
                    Case "MAIN"
                        Select Case bufhin2(1)
                            Case "Title", "title"
                                TitleN(N) = bufhin(1)
                            Case "Cursor", "cursor"
                                CursorColorN(N) = SelectCursorColor(bufhin(1))
                        End Select
                    Case "COUNT1"
                        ' COUNT1 to COUNT6 map to counter indexes 0 to 5, and each writes its own
                        ' color array.
                        i = 0   'カウンタナンバー
                        Select Case bufhin2(1)
                            Case "name", "Name"
                                KeyLabelN(N, i) = bufhin(1)
                            Case "color", "Color"
                                LabelAcolor(N) = SelectColor(bufhin(1))
                            Case "nocount", "Nocount"
                                If bufhin(1) = "1" Then
                                    NoCountEnableN(N, i) = 1
                                End If
                            Case "start", "Start"
                                If bufhin(1) = "1" Then
                                    StartMinusN(N, i) = 1
                                End If
                        End Select
                    Case "COUNT2"
                        i = 1
                        Select Case bufhin2(1)
                            Case "name", "Name"
                                KeyLabelN(N, i) = bufhin(1)
                            Case "color", "Color"
                                LabelBcolor(N) = SelectColor(bufhin(1))
                            Case "nocount", "Nocount"
                                If bufhin(1) = "1" Then
                                    NoCountEnableN(N, i) = 1
                                End If
                            Case "start", "Start"
                                If bufhin(1) = "1" Then
                                    StartMinusN(N, i) = 1
                                End If
                        End Select
                    Case "COUNT3"
                        i = 2
                        Select Case bufhin2(1)
                            Case "name", "Name"
                                KeyLabelN(N, i) = bufhin(1)
                            Case "color", "Color"
                                LabelCcolor(N) = SelectColor(bufhin(1))
                            Case "nocount", "Nocount"
                                If bufhin(1) = "1" Then
                                    NoCountEnableN(N, i) = 1
                                End If
                            Case "start", "Start"
                                If bufhin(1) = "1" Then
                                    StartMinusN(N, i) = 1
                                End If
                        End Select
                    Case "COUNT4"
                        i = 3
                        Select Case bufhin2(1)
                            Case "name", "Name"
                                KeyLabelN(N, i) = bufhin(1)
                            Case "color", "Color"
                                LabelDcolor(N) = SelectColor(bufhin(1))
                            Case "nocount", "Nocount"
                                If bufhin(1) = "1" Then
                                    NoCountEnableN(N, i) = 1
                                End If
                            Case "start", "Start"
                                If bufhin(1) = "1" Then
                                    StartMinusN(N, i) = 1
                                End If
                        End Select
                    Case "COUNT5"
                        i = 4
                        Select Case bufhin2(1)
                            Case "name", "Name"
                                KeyLabelN(N, i) = bufhin(1)
                            Case "color", "Color"
                                LabelEcolor(N) = SelectColor(bufhin(1))
                            Case "nocount", "Nocount"
                                If bufhin(1) = "1" Then
                                    NoCountEnableN(N, i) = 1
                                End If
                            Case "start", "Start"
                                If bufhin(1) = "1" Then
                                    StartMinusN(N, i) = 1
                                End If
                        End Select
                    Case "COUNT6"
                        i = 5
                        Select Case bufhin2(1)
                            Case "name", "Name"
                                KeyLabelN(N, i) = bufhin(1)
                            Case "color", "Color"
                                LabelFcolor(N) = SelectColor(bufhin(1))
                            Case "nocount", "Nocount"
                                If bufhin(1) = "1" Then
                                    NoCountEnableN(N, i) = 1
                                End If
                            Case "start", "Start"
                                If bufhin(1) = "1" Then
                                    StartMinusN(N, i) = 1
                                End If
                        End Select
                    ' DATA1 to DATA7 map to rows 0 to 6.
                    Case "DATA1"
                        SetDataN(bufhin2(1), bufhin(1), 0, N)
                    Case "DATA2"
                        SetDataN(bufhin2(1), bufhin(1), 1, N)
                    Case "DATA3"
                        SetDataN(bufhin2(1), bufhin(1), 2, N)
                    Case "DATA4"
                        SetDataN(bufhin2(1), bufhin(1), 3, N)
                    Case "DATA5"
                        SetDataN(bufhin2(1), bufhin(1), 4, N)
                    Case "DATA6"
                        SetDataN(bufhin2(1), bufhin(1), 5, N)
                    Case "DATA7"
                        SetDataN(bufhin2(1), bufhin(1), 6, N)
                    Case "BONUS"
                        Select Case bufhin2(1)
                            Case "enable", "Enable"
                                If bufhin(1) = "1" Then
                                    BonusEnableN(N) = 1
                                End If
                            Case "name", "Name"
                                BonusNameN(N) = bufhin(1)
                            Case "game1", "Game1"
                                ' Integer.Parse uses the current culture; a value that is not a
                                ' whole number throws and ends parsing of the text.
                                BonusGameN(N, 0) = Integer.Parse(bufhin(1))
                            Case "game2", "Game2"
                                BonusGameN(N, 1) = Integer.Parse(bufhin(1))
                            Case "game3", "Game3"
                                BonusGameN(N, 2) = Integer.Parse(bufhin(1))
                            Case "gamename1", "Gamename1"
                                BGamenameN(N, 0) = bufhin(1)
                            Case "gamename2", "Gamename2"
                                BGamenameN(N, 1) = bufhin(1)
                            Case "gamename3", "Gamename3"
                                BGamenameN(N, 2) = bufhin(1)
                        End Select
                    Case "BONUS_KOYAKU1"
                        Select Case bufhin2(1)
                            Case "name", "Name"
                                BLabelD(N) = bufhin(1)
                            Case "color", "Color"
                                BLabelDcolor(N) = SelectColor(bufhin(1))
                        End Select
                    Case "BONUS_KOYAKU2"
                        Select Case bufhin2(1)
                            Case "name", "Name"
                                BLabelE(N) = bufhin(1)
                            Case "color", "Color"
                                BLabelEcolor(N) = SelectColor(bufhin(1))
                        End Select
                    Case "BONUS_KOYAKU3"
                        Select Case bufhin2(1)
                            Case "name", "Name"
                                BLabelF(N) = bufhin(1)
                            Case "color", "Color"
                                BLabelFcolor(N) = SelectColor(bufhin(1))
                        End Select
                    ' BONUS_DATA1 to BONUS_DATA4 map to bonus rows 0 to 3.
                    Case "BONUS_DATA1"
                        SetBonusDataN(bufhin2(1), bufhin(1), 0, N)
                    Case "BONUS_DATA2"
                        SetBonusDataN(bufhin2(1), bufhin(1), 1, N)
                    Case "BONUS_DATA3"
                        SetBonusDataN(bufhin2(1), bufhin(1), 2, N)
                    Case "BONUS_DATA4"
                        SetBonusDataN(bufhin2(1), bufhin(1), 3, N)
                End Select
                ' The next line is read here for lines that were processed; each skip path reads
                ' its own next line before Continue Do, since otherwise the loop would see the
                ' same line again.
                bufstring = sr.ReadLine()
            Loop
            sr.Close()
        Catch ex As Exception
        End Try
    End Sub

End Module
