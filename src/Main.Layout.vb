Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "
    ' メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    ' Windows フォーム デザイナを使用して変更できます。  
    ' コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItemPage = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItemMode = New System.Windows.Forms.MenuItem()
        Me.LabelMix1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TOTAL_COUNT = New System.Windows.Forms.Label()
        Me.DAI_Label = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PAGE_Label = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ACOUNT = New System.Windows.Forms.Label()
        Me.BCOUNT = New System.Windows.Forms.Label()
        Me.CCOUNT = New System.Windows.Forms.Label()
        Me.ARate = New System.Windows.Forms.Label()
        Me.CRate = New System.Windows.Forms.Label()
        Me.BRate = New System.Windows.Forms.Label()
        Me.LabelMix1Rate = New System.Windows.Forms.Label()
        Me.HardwareButton1 = New Microsoft.WindowsCE.Forms.HardwareButton()
        Me.LabelMix4Rate = New System.Windows.Forms.Label()
        Me.LabelMix4 = New System.Windows.Forms.Label()
        Me.LabelMix2Rate = New System.Windows.Forms.Label()
        Me.LabelMix2 = New System.Windows.Forms.Label()
        Me.LabelMix3Rate = New System.Windows.Forms.Label()
        Me.LabelMix3 = New System.Windows.Forms.Label()
        Me.LED1_1 = New System.Windows.Forms.Label()
        Me.LED1_2 = New System.Windows.Forms.Label()
        Me.LED1_4 = New System.Windows.Forms.Label()
        Me.LED1_3 = New System.Windows.Forms.Label()
        Me.LED1_6 = New System.Windows.Forms.Label()
        Me.LED1_5 = New System.Windows.Forms.Label()
        Me.LED2_6 = New System.Windows.Forms.Label()
        Me.LED2_5 = New System.Windows.Forms.Label()
        Me.LED2_4 = New System.Windows.Forms.Label()
        Me.LED2_3 = New System.Windows.Forms.Label()
        Me.LED2_2 = New System.Windows.Forms.Label()
        Me.LED2_1 = New System.Windows.Forms.Label()
        Me.LED4_6 = New System.Windows.Forms.Label()
        Me.LED4_5 = New System.Windows.Forms.Label()
        Me.LED4_4 = New System.Windows.Forms.Label()
        Me.LED4_3 = New System.Windows.Forms.Label()
        Me.LED4_2 = New System.Windows.Forms.Label()
        Me.LED4_1 = New System.Windows.Forms.Label()
        Me.LED3_6 = New System.Windows.Forms.Label()
        Me.LED3_5 = New System.Windows.Forms.Label()
        Me.LED3_4 = New System.Windows.Forms.Label()
        Me.LED3_3 = New System.Windows.Forms.Label()
        Me.LED3_2 = New System.Windows.Forms.Label()
        Me.LED3_1 = New System.Windows.Forms.Label()
        Me.LED6_6 = New System.Windows.Forms.Label()
        Me.LED6_5 = New System.Windows.Forms.Label()
        Me.LED6_4 = New System.Windows.Forms.Label()
        Me.LED6_3 = New System.Windows.Forms.Label()
        Me.LED6_2 = New System.Windows.Forms.Label()
        Me.LED6_1 = New System.Windows.Forms.Label()
        Me.LED5_6 = New System.Windows.Forms.Label()
        Me.LED5_5 = New System.Windows.Forms.Label()
        Me.LED5_4 = New System.Windows.Forms.Label()
        Me.LED5_3 = New System.Windows.Forms.Label()
        Me.LED5_2 = New System.Windows.Forms.Label()
        Me.LED5_1 = New System.Windows.Forms.Label()
        Me.LabelMix5Rate = New System.Windows.Forms.Label()
        Me.LabelMix5 = New System.Windows.Forms.Label()
        Me.LabelMix6Rate = New System.Windows.Forms.Label()
        Me.LabelMix6 = New System.Windows.Forms.Label()
        Me.LabelPSET1 = New System.Windows.Forms.Label()
        Me.LabelPSET2 = New System.Windows.Forms.Label()
        Me.LabelPSET4 = New System.Windows.Forms.Label()
        Me.LabelPSET3 = New System.Windows.Forms.Label()
        Me.LabelPSET6 = New System.Windows.Forms.Label()
        Me.LabelPSET5 = New System.Windows.Forms.Label()
        Me.NOCOUNT = New System.Windows.Forms.Label()
        Me.ECOUNT = New System.Windows.Forms.Label()
        Me.FCOUNT = New System.Windows.Forms.Label()
        Me.ERate = New System.Windows.Forms.Label()
        Me.FRate = New System.Windows.Forms.Label()
        Me.LabelTITLE = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.Timer2 = New System.Windows.Forms.Timer()
        Me.Timer3 = New System.Windows.Forms.Timer()
        Me.LabelE = New System.Windows.Forms.Label()
        Me.LabelF = New System.Windows.Forms.Label()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.LabelC = New System.Windows.Forms.Label()
        Me.LabelB = New System.Windows.Forms.Label()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.K1 = New System.Windows.Forms.Label()
        Me.LabelAUTO = New System.Windows.Forms.Label()
        Me.LabelPSET7 = New System.Windows.Forms.Label()
        Me.LED7_6 = New System.Windows.Forms.Label()
        Me.LED7_5 = New System.Windows.Forms.Label()
        Me.LED7_4 = New System.Windows.Forms.Label()
        Me.LED7_3 = New System.Windows.Forms.Label()
        Me.LED7_2 = New System.Windows.Forms.Label()
        Me.LED7_1 = New System.Windows.Forms.Label()
        Me.LabelMix7Rate = New System.Windows.Forms.Label()
        Me.LabelMix7 = New System.Windows.Forms.Label()
        Me.LabelSTART = New System.Windows.Forms.Label()
        Me.DCOUNT = New System.Windows.Forms.Label()
        Me.DRate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        'mainMenu1
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItemMode)
        'MenuItem1
        Me.MenuItem1.MenuItems.Add(Me.MenuItemPage)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.Text = "MENU"
        MenuItemPage.Text = "PAGE"
        MenuItem3.Text = "開始設定"
        MenuItem6.Text = "自動ｶｳﾝﾄ"
        MenuItem8.Text = "抽選確率"
        MenuItem7.Text = "機種設定"
        MenuItem11.Text = "-"
        MenuItem9.Text = "全消去"
        MenuItem10.Text = "-"
        MenuItem5.Text = "バージョン"
        MenuItemMode.Text = "BONUS⇒"
        'LabelMix1
        Me.LabelMix1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix1.ForeColor = System.Drawing.Color.Black
        Me.LabelMix1.Location = New System.Drawing.Point(11, 28)
        Me.LabelMix1.Name = "LabelMix1"
        Me.LabelMix1.Size = New System.Drawing.Size(42, 15)
        Me.LabelMix1.Text = "BONUS"
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.Gray
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(5, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.Text = "No Count"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'TOTAL_COUNT
        Me.TOTAL_COUNT.BackColor = System.Drawing.Color.Black
        Me.TOTAL_COUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.TOTAL_COUNT.ForeColor = System.Drawing.Color.White
        Me.TOTAL_COUNT.Location = New System.Drawing.Point(12, 204)
        Me.TOTAL_COUNT.Name = "TOTAL_COUNT"
        Me.TOTAL_COUNT.Size = New System.Drawing.Size(50, 22)
        Me.TOTAL_COUNT.Text = "9999"
        Me.TOTAL_COUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'DAI_Label
        Me.DAI_Label.BackColor = System.Drawing.Color.Gray
        Me.DAI_Label.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.DAI_Label.ForeColor = System.Drawing.Color.Black
        Me.DAI_Label.Location = New System.Drawing.Point(2, 7)
        Me.DAI_Label.Name = "DAI_Label"
        Me.DAI_Label.Size = New System.Drawing.Size(35, 18)
        Me.DAI_Label.Text = "9999"
        Me.DAI_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label3
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(37, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 15)
        Me.Label3.Text = "番台"
        'PAGE_Label
        Me.PAGE_Label.BackColor = System.Drawing.Color.Gray
        Me.PAGE_Label.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.PAGE_Label.ForeColor = System.Drawing.Color.Black
        Me.PAGE_Label.Location = New System.Drawing.Point(215, 6)
        Me.PAGE_Label.Name = "PAGE_Label"
        Me.PAGE_Label.Size = New System.Drawing.Size(22, 18)
        Me.PAGE_Label.Text = "10"
        Me.PAGE_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label12
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(185, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 15)
        Me.Label12.Text = "PAGE"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        'ACOUNT
        Me.ACOUNT.BackColor = System.Drawing.Color.Black
        Me.ACOUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.ACOUNT.ForeColor = System.Drawing.Color.White
        Me.ACOUNT.Location = New System.Drawing.Point(68, 204)
        Me.ACOUNT.Name = "ACOUNT"
        Me.ACOUNT.Size = New System.Drawing.Size(50, 22)
        Me.ACOUNT.Text = "9999"
        Me.ACOUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'BCOUNT
        Me.BCOUNT.BackColor = System.Drawing.Color.Black
        Me.BCOUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.BCOUNT.ForeColor = System.Drawing.Color.White
        Me.BCOUNT.Location = New System.Drawing.Point(124, 204)
        Me.BCOUNT.Name = "BCOUNT"
        Me.BCOUNT.Size = New System.Drawing.Size(50, 22)
        Me.BCOUNT.Text = "9999"
        Me.BCOUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'CCOUNT
        Me.CCOUNT.BackColor = System.Drawing.Color.Red
        Me.CCOUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.CCOUNT.ForeColor = System.Drawing.Color.White
        Me.CCOUNT.Location = New System.Drawing.Point(180, 204)
        Me.CCOUNT.Name = "CCOUNT"
        Me.CCOUNT.Size = New System.Drawing.Size(50, 22)
        Me.CCOUNT.Text = "9999"
        Me.CCOUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'ARate
        Me.ARate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ARate.ForeColor = System.Drawing.Color.Black
        Me.ARate.Location = New System.Drawing.Point(68, 245)
        Me.ARate.Name = "ARate"
        Me.ARate.Size = New System.Drawing.Size(50, 15)
        Me.ARate.Text = "205.55"
        Me.ARate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'CRate
        Me.CRate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CRate.ForeColor = System.Drawing.Color.Black
        Me.CRate.Location = New System.Drawing.Point(181, 245)
        Me.CRate.Name = "CRate"
        Me.CRate.Size = New System.Drawing.Size(50, 15)
        Me.CRate.Text = "555.55"
        Me.CRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'BRate
        Me.BRate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.BRate.ForeColor = System.Drawing.Color.Black
        Me.BRate.Location = New System.Drawing.Point(124, 245)
        Me.BRate.Name = "BRate"
        Me.BRate.Size = New System.Drawing.Size(50, 15)
        Me.BRate.Text = "555.55"
        Me.BRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelMix1Rate
        Me.LabelMix1Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix1Rate.Location = New System.Drawing.Point(61, 27)
        Me.LabelMix1Rate.Name = "LabelMix1Rate"
        Me.LabelMix1Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix1Rate.Text = "1/ 1000.5"
        'LabelMix4Rate
        Me.LabelMix4Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix4Rate.Location = New System.Drawing.Point(61, 69)
        Me.LabelMix4Rate.Name = "LabelMix4Rate"
        Me.LabelMix4Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix4Rate.Text = "5.55"
        'LabelMix4
        Me.LabelMix4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix4.ForeColor = System.Drawing.Color.Black
        Me.LabelMix4.Location = New System.Drawing.Point(11, 70)
        Me.LabelMix4.Name = "LabelMix4"
        Me.LabelMix4.Size = New System.Drawing.Size(50, 15)
        Me.LabelMix4.Text = "小役"
        'LabelMix2Rate
        Me.LabelMix2Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix2Rate.Location = New System.Drawing.Point(61, 41)
        Me.LabelMix2Rate.Name = "LabelMix2Rate"
        Me.LabelMix2Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix2Rate.Text = "5.55"
        'LabelMix2
        Me.LabelMix2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix2.ForeColor = System.Drawing.Color.Black
        Me.LabelMix2.Location = New System.Drawing.Point(11, 42)
        Me.LabelMix2.Name = "LabelMix2"
        Me.LabelMix2.Size = New System.Drawing.Size(42, 15)
        Me.LabelMix2.Text = "BIG"
        'LabelMix3Rate
        Me.LabelMix3Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix3Rate.Location = New System.Drawing.Point(61, 55)
        Me.LabelMix3Rate.Name = "LabelMix3Rate"
        Me.LabelMix3Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix3Rate.Text = "5.55"
        'LabelMix3
        Me.LabelMix3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix3.ForeColor = System.Drawing.Color.Black
        Me.LabelMix3.Location = New System.Drawing.Point(11, 56)
        Me.LabelMix3.Name = "LabelMix3"
        Me.LabelMix3.Size = New System.Drawing.Size(42, 15)
        Me.LabelMix3.Text = "REG"
        'LED1_1
        Me.LED1_1.BackColor = System.Drawing.Color.Lime
        Me.LED1_1.Location = New System.Drawing.Point(125, 31)
        Me.LED1_1.Name = "LED1_1"
        Me.LED1_1.Size = New System.Drawing.Size(12, 6)
        'LED1_2
        Me.LED1_2.BackColor = System.Drawing.Color.Lime
        Me.LED1_2.Location = New System.Drawing.Point(139, 31)
        Me.LED1_2.Name = "LED1_2"
        Me.LED1_2.Size = New System.Drawing.Size(12, 6)
        'LED1_4
        Me.LED1_4.BackColor = System.Drawing.Color.Lime
        Me.LED1_4.Location = New System.Drawing.Point(167, 31)
        Me.LED1_4.Name = "LED1_4"
        Me.LED1_4.Size = New System.Drawing.Size(12, 6)
        'LED1_3
        Me.LED1_3.BackColor = System.Drawing.Color.Lime
        Me.LED1_3.Location = New System.Drawing.Point(153, 31)
        Me.LED1_3.Name = "LED1_3"
        Me.LED1_3.Size = New System.Drawing.Size(12, 6)
        'LED1_6
        Me.LED1_6.BackColor = System.Drawing.Color.Lime
        Me.LED1_6.Location = New System.Drawing.Point(195, 31)
        Me.LED1_6.Name = "LED1_6"
        Me.LED1_6.Size = New System.Drawing.Size(12, 6)
        'LED1_5
        Me.LED1_5.BackColor = System.Drawing.Color.Lime
        Me.LED1_5.Location = New System.Drawing.Point(181, 31)
        Me.LED1_5.Name = "LED1_5"
        Me.LED1_5.Size = New System.Drawing.Size(12, 6)
        'LED2_6
        Me.LED2_6.BackColor = System.Drawing.Color.Lime
        Me.LED2_6.Location = New System.Drawing.Point(195, 45)
        Me.LED2_6.Name = "LED2_6"
        Me.LED2_6.Size = New System.Drawing.Size(12, 6)
        'LED2_5
        Me.LED2_5.BackColor = System.Drawing.Color.Lime
        Me.LED2_5.Location = New System.Drawing.Point(181, 45)
        Me.LED2_5.Name = "LED2_5"
        Me.LED2_5.Size = New System.Drawing.Size(12, 6)
        'LED2_4
        Me.LED2_4.BackColor = System.Drawing.Color.Lime
        Me.LED2_4.Location = New System.Drawing.Point(167, 45)
        Me.LED2_4.Name = "LED2_4"
        Me.LED2_4.Size = New System.Drawing.Size(12, 6)
        'LED2_3
        Me.LED2_3.BackColor = System.Drawing.Color.Lime
        Me.LED2_3.Location = New System.Drawing.Point(153, 45)
        Me.LED2_3.Name = "LED2_3"
        Me.LED2_3.Size = New System.Drawing.Size(12, 6)
        'LED2_2
        Me.LED2_2.BackColor = System.Drawing.Color.Lime
        Me.LED2_2.Location = New System.Drawing.Point(139, 45)
        Me.LED2_2.Name = "LED2_2"
        Me.LED2_2.Size = New System.Drawing.Size(12, 6)
        'LED2_1
        Me.LED2_1.BackColor = System.Drawing.Color.Lime
        Me.LED2_1.Location = New System.Drawing.Point(125, 45)
        Me.LED2_1.Name = "LED2_1"
        Me.LED2_1.Size = New System.Drawing.Size(12, 6)
        'LED4_6
        Me.LED4_6.BackColor = System.Drawing.Color.Lime
        Me.LED4_6.Location = New System.Drawing.Point(195, 73)
        Me.LED4_6.Name = "LED4_6"
        Me.LED4_6.Size = New System.Drawing.Size(12, 6)
        'LED4_5
        Me.LED4_5.BackColor = System.Drawing.Color.Lime
        Me.LED4_5.Location = New System.Drawing.Point(181, 73)
        Me.LED4_5.Name = "LED4_5"
        Me.LED4_5.Size = New System.Drawing.Size(12, 6)
        'LED4_4
        Me.LED4_4.BackColor = System.Drawing.Color.Lime
        Me.LED4_4.Location = New System.Drawing.Point(167, 73)
        Me.LED4_4.Name = "LED4_4"
        Me.LED4_4.Size = New System.Drawing.Size(12, 6)
        'LED4_3
        Me.LED4_3.BackColor = System.Drawing.Color.Lime
        Me.LED4_3.Location = New System.Drawing.Point(153, 73)
        Me.LED4_3.Name = "LED4_3"
        Me.LED4_3.Size = New System.Drawing.Size(12, 6)
        'LED4_2
        Me.LED4_2.BackColor = System.Drawing.Color.Lime
        Me.LED4_2.Location = New System.Drawing.Point(139, 73)
        Me.LED4_2.Name = "LED4_2"
        Me.LED4_2.Size = New System.Drawing.Size(12, 6)
        'LED4_1
        Me.LED4_1.BackColor = System.Drawing.Color.Lime
        Me.LED4_1.Location = New System.Drawing.Point(125, 73)
        Me.LED4_1.Name = "LED4_1"
        Me.LED4_1.Size = New System.Drawing.Size(12, 6)
        'LED3_6
        Me.LED3_6.BackColor = System.Drawing.Color.Lime
        Me.LED3_6.Location = New System.Drawing.Point(195, 59)
        Me.LED3_6.Name = "LED3_6"
        Me.LED3_6.Size = New System.Drawing.Size(12, 6)
        'LED3_5
        Me.LED3_5.BackColor = System.Drawing.Color.Lime
        Me.LED3_5.Location = New System.Drawing.Point(181, 59)
        Me.LED3_5.Name = "LED3_5"
        Me.LED3_5.Size = New System.Drawing.Size(12, 6)
        'LED3_4
        Me.LED3_4.BackColor = System.Drawing.Color.Lime
        Me.LED3_4.Location = New System.Drawing.Point(167, 59)
        Me.LED3_4.Name = "LED3_4"
        Me.LED3_4.Size = New System.Drawing.Size(12, 6)
        'LED3_3
        Me.LED3_3.BackColor = System.Drawing.Color.Lime
        Me.LED3_3.Location = New System.Drawing.Point(153, 59)
        Me.LED3_3.Name = "LED3_3"
        Me.LED3_3.Size = New System.Drawing.Size(12, 6)
        'LED3_2
        Me.LED3_2.BackColor = System.Drawing.Color.Lime
        Me.LED3_2.Location = New System.Drawing.Point(139, 59)
        Me.LED3_2.Name = "LED3_2"
        Me.LED3_2.Size = New System.Drawing.Size(12, 6)
        'LED3_1
        Me.LED3_1.BackColor = System.Drawing.Color.Lime
        Me.LED3_1.Location = New System.Drawing.Point(125, 59)
        Me.LED3_1.Name = "LED3_1"
        Me.LED3_1.Size = New System.Drawing.Size(12, 6)
        'LED6_6
        Me.LED6_6.BackColor = System.Drawing.Color.Lime
        Me.LED6_6.Location = New System.Drawing.Point(195, 101)
        Me.LED6_6.Name = "LED6_6"
        Me.LED6_6.Size = New System.Drawing.Size(12, 6)
        'LED6_5
        Me.LED6_5.BackColor = System.Drawing.Color.Lime
        Me.LED6_5.Location = New System.Drawing.Point(181, 101)
        Me.LED6_5.Name = "LED6_5"
        Me.LED6_5.Size = New System.Drawing.Size(12, 6)
        'LED6_4
        Me.LED6_4.BackColor = System.Drawing.Color.Lime
        Me.LED6_4.Location = New System.Drawing.Point(167, 101)
        Me.LED6_4.Name = "LED6_4"
        Me.LED6_4.Size = New System.Drawing.Size(12, 6)
        'LED6_3
        Me.LED6_3.BackColor = System.Drawing.Color.Lime
        Me.LED6_3.Location = New System.Drawing.Point(153, 101)
        Me.LED6_3.Name = "LED6_3"
        Me.LED6_3.Size = New System.Drawing.Size(12, 6)
        'LED6_2
        Me.LED6_2.BackColor = System.Drawing.Color.Lime
        Me.LED6_2.Location = New System.Drawing.Point(139, 101)
        Me.LED6_2.Name = "LED6_2"
        Me.LED6_2.Size = New System.Drawing.Size(12, 6)
        'LED6_1
        Me.LED6_1.BackColor = System.Drawing.Color.Lime
        Me.LED6_1.Location = New System.Drawing.Point(125, 101)
        Me.LED6_1.Name = "LED6_1"
        Me.LED6_1.Size = New System.Drawing.Size(12, 6)
        'LED5_6
        Me.LED5_6.BackColor = System.Drawing.Color.Lime
        Me.LED5_6.Location = New System.Drawing.Point(195, 87)
        Me.LED5_6.Name = "LED5_6"
        Me.LED5_6.Size = New System.Drawing.Size(12, 6)
        'LED5_5
        Me.LED5_5.BackColor = System.Drawing.Color.Lime
        Me.LED5_5.Location = New System.Drawing.Point(181, 87)
        Me.LED5_5.Name = "LED5_5"
        Me.LED5_5.Size = New System.Drawing.Size(12, 6)
        'LED5_4
        Me.LED5_4.BackColor = System.Drawing.Color.Lime
        Me.LED5_4.Location = New System.Drawing.Point(167, 87)
        Me.LED5_4.Name = "LED5_4"
        Me.LED5_4.Size = New System.Drawing.Size(12, 6)
        'LED5_3
        Me.LED5_3.BackColor = System.Drawing.Color.Lime
        Me.LED5_3.Location = New System.Drawing.Point(153, 87)
        Me.LED5_3.Name = "LED5_3"
        Me.LED5_3.Size = New System.Drawing.Size(12, 6)
        'LED5_2
        Me.LED5_2.BackColor = System.Drawing.Color.Lime
        Me.LED5_2.Location = New System.Drawing.Point(139, 87)
        Me.LED5_2.Name = "LED5_2"
        Me.LED5_2.Size = New System.Drawing.Size(12, 6)
        'LED5_1
        Me.LED5_1.BackColor = System.Drawing.Color.Lime
        Me.LED5_1.Location = New System.Drawing.Point(125, 87)
        Me.LED5_1.Name = "LED5_1"
        Me.LED5_1.Size = New System.Drawing.Size(12, 6)
        'LabelMix5Rate
        Me.LabelMix5Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix5Rate.Location = New System.Drawing.Point(61, 83)
        Me.LabelMix5Rate.Name = "LabelMix5Rate"
        Me.LabelMix5Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix5Rate.Text = "1/ 359.55"
        'LabelMix5
        Me.LabelMix5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix5.ForeColor = System.Drawing.Color.Black
        Me.LabelMix5.Location = New System.Drawing.Point(11, 84)
        Me.LabelMix5.Name = "LabelMix5"
        Me.LabelMix5.Size = New System.Drawing.Size(50, 15)
        Me.LabelMix5.Text = "チェリｰ"
        'LabelMix6Rate
        Me.LabelMix6Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix6Rate.Location = New System.Drawing.Point(61, 97)
        Me.LabelMix6Rate.Name = "LabelMix6Rate"
        Me.LabelMix6Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix6Rate.Text = "5.55"
        'LabelMix6
        Me.LabelMix6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix6.ForeColor = System.Drawing.Color.Black
        Me.LabelMix6.Location = New System.Drawing.Point(11, 98)
        Me.LabelMix6.Name = "LabelMix6"
        Me.LabelMix6.Size = New System.Drawing.Size(50, 15)
        Me.LabelMix6.Text = "スイカ"
        'LabelPSET1
        Me.LabelPSET1.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET1.Location = New System.Drawing.Point(211, 27)
        Me.LabelPSET1.Name = "LabelPSET1"
        Me.LabelPSET1.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET1.Text = "5.5"
        'LabelPSET2
        Me.LabelPSET2.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET2.Location = New System.Drawing.Point(211, 41)
        Me.LabelPSET2.Name = "LabelPSET2"
        Me.LabelPSET2.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET2.Text = "5.5"
        'LabelPSET4
        Me.LabelPSET4.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET4.Location = New System.Drawing.Point(211, 69)
        Me.LabelPSET4.Name = "LabelPSET4"
        Me.LabelPSET4.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET4.Text = "5.5"
        'LabelPSET3
        Me.LabelPSET3.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET3.Location = New System.Drawing.Point(211, 55)
        Me.LabelPSET3.Name = "LabelPSET3"
        Me.LabelPSET3.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET3.Text = "5.5"
        'LabelPSET6
        Me.LabelPSET6.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET6.Location = New System.Drawing.Point(211, 97)
        Me.LabelPSET6.Name = "LabelPSET6"
        Me.LabelPSET6.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET6.Text = "5.5"
        'LabelPSET5
        Me.LabelPSET5.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET5.Location = New System.Drawing.Point(211, 83)
        Me.LabelPSET5.Name = "LabelPSET5"
        Me.LabelPSET5.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET5.Text = "5.5"
        'NOCOUNT
        Me.NOCOUNT.BackColor = System.Drawing.Color.Black
        Me.NOCOUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.NOCOUNT.ForeColor = System.Drawing.Color.White
        Me.NOCOUNT.Location = New System.Drawing.Point(12, 152)
        Me.NOCOUNT.Name = "NOCOUNT"
        Me.NOCOUNT.Size = New System.Drawing.Size(50, 22)
        Me.NOCOUNT.Text = "9999"
        Me.NOCOUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'ECOUNT
        Me.ECOUNT.BackColor = System.Drawing.Color.Black
        Me.ECOUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.ECOUNT.ForeColor = System.Drawing.Color.White
        Me.ECOUNT.Location = New System.Drawing.Point(124, 152)
        Me.ECOUNT.Name = "ECOUNT"
        Me.ECOUNT.Size = New System.Drawing.Size(50, 22)
        Me.ECOUNT.Text = "9999"
        Me.ECOUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'FCOUNT
        Me.FCOUNT.BackColor = System.Drawing.Color.Black
        Me.FCOUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.FCOUNT.ForeColor = System.Drawing.Color.White
        Me.FCOUNT.Location = New System.Drawing.Point(180, 152)
        Me.FCOUNT.Name = "FCOUNT"
        Me.FCOUNT.Size = New System.Drawing.Size(50, 22)
        Me.FCOUNT.Text = "9999"
        Me.FCOUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'ERate
        Me.ERate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ERate.ForeColor = System.Drawing.Color.Black
        Me.ERate.Location = New System.Drawing.Point(124, 135)
        Me.ERate.Name = "ERate"
        Me.ERate.Size = New System.Drawing.Size(50, 15)
        Me.ERate.Text = "205.55"
        Me.ERate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'FRate
        Me.FRate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.FRate.ForeColor = System.Drawing.Color.Black
        Me.FRate.Location = New System.Drawing.Point(179, 135)
        Me.FRate.Name = "FRate"
        Me.FRate.Size = New System.Drawing.Size(50, 15)
        Me.FRate.Text = "205.55"
        Me.FRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelTITLE
        Me.LabelTITLE.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelTITLE.ForeColor = System.Drawing.Color.Navy
        Me.LabelTITLE.Location = New System.Drawing.Point(64, 8)
        Me.LabelTITLE.Name = "LabelTITLE"
        Me.LabelTITLE.Size = New System.Drawing.Size(120, 15)
        Me.LabelTITLE.Text = "ULTRAMAN THE SLOT"
        Me.LabelTITLE.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelE
        Me.LabelE.BackColor = System.Drawing.Color.DarkGray
        Me.LabelE.ForeColor = System.Drawing.Color.Black
        Me.LabelE.Location = New System.Drawing.Point(124, 174)
        Me.LabelE.Name = "LabelE"
        Me.LabelE.Size = New System.Drawing.Size(50, 17)
        Me.LabelE.Text = "BIG"
        Me.LabelE.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelF
        Me.LabelF.BackColor = System.Drawing.Color.DarkGray
        Me.LabelF.ForeColor = System.Drawing.Color.Black
        Me.LabelF.Location = New System.Drawing.Point(180, 174)
        Me.LabelF.Name = "LabelF"
        Me.LabelF.Size = New System.Drawing.Size(50, 17)
        Me.LabelF.Text = "REG"
        Me.LabelF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelD
        Me.LabelD.BackColor = System.Drawing.Color.DarkGray
        Me.LabelD.ForeColor = System.Drawing.Color.Black
        Me.LabelD.Location = New System.Drawing.Point(68, 174)
        Me.LabelD.Name = "LabelD"
        Me.LabelD.Size = New System.Drawing.Size(50, 17)
        Me.LabelD.Text = "9999"
        Me.LabelD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelC
        Me.LabelC.BackColor = System.Drawing.Color.Yellow
        Me.LabelC.ForeColor = System.Drawing.Color.Black
        Me.LabelC.Location = New System.Drawing.Point(180, 226)
        Me.LabelC.Name = "LabelC"
        Me.LabelC.Size = New System.Drawing.Size(50, 17)
        Me.LabelC.Text = "ベル"
        Me.LabelC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelB
        Me.LabelB.BackColor = System.Drawing.Color.Green
        Me.LabelB.ForeColor = System.Drawing.Color.Black
        Me.LabelB.Location = New System.Drawing.Point(124, 226)
        Me.LabelB.Name = "LabelB"
        Me.LabelB.Size = New System.Drawing.Size(50, 17)
        Me.LabelB.Text = "スイカ"
        Me.LabelB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelA
        Me.LabelA.BackColor = System.Drawing.Color.Crimson
        Me.LabelA.ForeColor = System.Drawing.Color.Black
        Me.LabelA.Location = New System.Drawing.Point(68, 226)
        Me.LabelA.Name = "LabelA"
        Me.LabelA.Size = New System.Drawing.Size(50, 17)
        Me.LabelA.Text = "チェリー"
        Me.LabelA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'K1
        Me.K1.BackColor = System.Drawing.Color.DarkGray
        Me.K1.ForeColor = System.Drawing.Color.Black
        Me.K1.Location = New System.Drawing.Point(12, 226)
        Me.K1.Name = "K1"
        Me.K1.Size = New System.Drawing.Size(50, 17)
        Me.K1.Text = "GAME"
        Me.K1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelAUTO
        Me.LabelAUTO.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelAUTO.ForeColor = System.Drawing.Color.Black
        Me.LabelAUTO.Location = New System.Drawing.Point(12, 245)
        Me.LabelAUTO.Name = "LabelAUTO"
        Me.LabelAUTO.Size = New System.Drawing.Size(50, 15)
        Me.LabelAUTO.Text = "GAME"
        Me.LabelAUTO.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelPSET7
        Me.LabelPSET7.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET7.Location = New System.Drawing.Point(211, 111)
        Me.LabelPSET7.Name = "LabelPSET7"
        Me.LabelPSET7.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET7.Text = "5.5"
        'LED7_6
        Me.LED7_6.BackColor = System.Drawing.Color.DimGray
        Me.LED7_6.Location = New System.Drawing.Point(195, 115)
        Me.LED7_6.Name = "LED7_6"
        Me.LED7_6.Size = New System.Drawing.Size(12, 6)
        'LED7_5
        Me.LED7_5.BackColor = System.Drawing.Color.Lime
        Me.LED7_5.Location = New System.Drawing.Point(181, 115)
        Me.LED7_5.Name = "LED7_5"
        Me.LED7_5.Size = New System.Drawing.Size(12, 6)
        'LED7_4
        Me.LED7_4.BackColor = System.Drawing.Color.Lime
        Me.LED7_4.Location = New System.Drawing.Point(167, 115)
        Me.LED7_4.Name = "LED7_4"
        Me.LED7_4.Size = New System.Drawing.Size(12, 6)
        'LED7_3
        Me.LED7_3.BackColor = System.Drawing.Color.Lime
        Me.LED7_3.Location = New System.Drawing.Point(153, 115)
        Me.LED7_3.Name = "LED7_3"
        Me.LED7_3.Size = New System.Drawing.Size(12, 6)
        'LED7_2
        Me.LED7_2.BackColor = System.Drawing.Color.Lime
        Me.LED7_2.Location = New System.Drawing.Point(139, 115)
        Me.LED7_2.Name = "LED7_2"
        Me.LED7_2.Size = New System.Drawing.Size(12, 6)
        'LED7_1
        Me.LED7_1.BackColor = System.Drawing.Color.Lime
        Me.LED7_1.Location = New System.Drawing.Point(125, 115)
        Me.LED7_1.Name = "LED7_1"
        Me.LED7_1.Size = New System.Drawing.Size(12, 6)
        'LabelMix7Rate
        Me.LabelMix7Rate.BackColor = System.Drawing.Color.Gray
        Me.LabelMix7Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix7Rate.Location = New System.Drawing.Point(61, 111)
        Me.LabelMix7Rate.Name = "LabelMix7Rate"
        Me.LabelMix7Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix7Rate.Text = "5.55"
        'LabelMix7
        Me.LabelMix7.BackColor = System.Drawing.Color.Gray
        Me.LabelMix7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix7.ForeColor = System.Drawing.Color.Black
        Me.LabelMix7.Location = New System.Drawing.Point(11, 112)
        Me.LabelMix7.Name = "LabelMix7"
        Me.LabelMix7.Size = New System.Drawing.Size(50, 15)
        Me.LabelMix7.Text = "ベル"
        'LabelSTART
        Me.LabelSTART.BackColor = System.Drawing.Color.DarkGray
        Me.LabelSTART.ForeColor = System.Drawing.Color.Black
        Me.LabelSTART.Location = New System.Drawing.Point(12, 174)
        Me.LabelSTART.Name = "LabelSTART"
        Me.LabelSTART.Size = New System.Drawing.Size(50, 17)
        Me.LabelSTART.Text = "9999"
        Me.LabelSTART.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'DCOUNT
        Me.DCOUNT.BackColor = System.Drawing.Color.Black
        Me.DCOUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.DCOUNT.ForeColor = System.Drawing.Color.White
        Me.DCOUNT.Location = New System.Drawing.Point(68, 152)
        Me.DCOUNT.Name = "DCOUNT"
        Me.DCOUNT.Size = New System.Drawing.Size(50, 22)
        Me.DCOUNT.Text = "9999"
        Me.DCOUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'DRate
        Me.DRate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.DRate.ForeColor = System.Drawing.Color.Black
        Me.DRate.Location = New System.Drawing.Point(68, 135)
        Me.DRate.Name = "DRate"
        Me.DRate.Size = New System.Drawing.Size(50, 15)
        Me.DRate.Text = "205.55"
        Me.DRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 12)
        Me.Label1.Text = "start"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Main
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.NOCOUNT)
        Me.Controls.Add(Me.LabelSTART)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DRate)
        Me.Controls.Add(Me.DCOUNT)
        Me.Controls.Add(Me.LabelPSET7)
        Me.Controls.Add(Me.LED7_6)
        Me.Controls.Add(Me.LED7_5)
        Me.Controls.Add(Me.LED7_4)
        Me.Controls.Add(Me.LED7_3)
        Me.Controls.Add(Me.LED7_2)
        Me.Controls.Add(Me.LED7_1)
        Me.Controls.Add(Me.LabelMix7Rate)
        Me.Controls.Add(Me.LabelMix7)
        Me.Controls.Add(Me.LabelAUTO)
        Me.Controls.Add(Me.K1)
        Me.Controls.Add(Me.LabelA)
        Me.Controls.Add(Me.LabelB)
        Me.Controls.Add(Me.LabelC)
        Me.Controls.Add(Me.LabelD)
        Me.Controls.Add(Me.LabelF)
        Me.Controls.Add(Me.LabelE)
        Me.Controls.Add(Me.LabelTITLE)
        Me.Controls.Add(Me.FRate)
        Me.Controls.Add(Me.ERate)
        Me.Controls.Add(Me.FCOUNT)
        Me.Controls.Add(Me.ECOUNT)
        Me.Controls.Add(Me.LabelPSET6)
        Me.Controls.Add(Me.LabelPSET5)
        Me.Controls.Add(Me.LabelPSET4)
        Me.Controls.Add(Me.LabelPSET3)
        Me.Controls.Add(Me.LabelPSET2)
        Me.Controls.Add(Me.LabelPSET1)
        Me.Controls.Add(Me.LED6_6)
        Me.Controls.Add(Me.LED6_5)
        Me.Controls.Add(Me.LED6_4)
        Me.Controls.Add(Me.LED6_3)
        Me.Controls.Add(Me.LED6_2)
        Me.Controls.Add(Me.LED6_1)
        Me.Controls.Add(Me.LED5_6)
        Me.Controls.Add(Me.LED5_5)
        Me.Controls.Add(Me.LED5_4)
        Me.Controls.Add(Me.LED5_3)
        Me.Controls.Add(Me.LED5_2)
        Me.Controls.Add(Me.LED5_1)
        Me.Controls.Add(Me.LabelMix5Rate)
        Me.Controls.Add(Me.LabelMix5)
        Me.Controls.Add(Me.LabelMix6Rate)
        Me.Controls.Add(Me.LabelMix6)
        Me.Controls.Add(Me.LED4_6)
        Me.Controls.Add(Me.LED4_5)
        Me.Controls.Add(Me.LED4_4)
        Me.Controls.Add(Me.LED4_3)
        Me.Controls.Add(Me.LED4_2)
        Me.Controls.Add(Me.LED4_1)
        Me.Controls.Add(Me.LED3_6)
        Me.Controls.Add(Me.LED3_5)
        Me.Controls.Add(Me.LED3_4)
        Me.Controls.Add(Me.LED3_3)
        Me.Controls.Add(Me.LED3_2)
        Me.Controls.Add(Me.LED3_1)
        Me.Controls.Add(Me.LED2_6)
        Me.Controls.Add(Me.LED2_5)
        Me.Controls.Add(Me.LED2_4)
        Me.Controls.Add(Me.LED2_3)
        Me.Controls.Add(Me.LED2_2)
        Me.Controls.Add(Me.LED2_1)
        Me.Controls.Add(Me.LED1_6)
        Me.Controls.Add(Me.LED1_5)
        Me.Controls.Add(Me.LED1_4)
        Me.Controls.Add(Me.LED1_3)
        Me.Controls.Add(Me.LED1_2)
        Me.Controls.Add(Me.LED1_1)
        Me.Controls.Add(Me.LabelMix3Rate)
        Me.Controls.Add(Me.LabelMix3)
        Me.Controls.Add(Me.LabelMix2Rate)
        Me.Controls.Add(Me.LabelMix2)
        Me.Controls.Add(Me.LabelMix4Rate)
        Me.Controls.Add(Me.LabelMix4)
        Me.Controls.Add(Me.LabelMix1Rate)
        Me.Controls.Add(Me.BRate)
        Me.Controls.Add(Me.CRate)
        Me.Controls.Add(Me.ARate)
        Me.Controls.Add(Me.CCOUNT)
        Me.Controls.Add(Me.BCOUNT)
        Me.Controls.Add(Me.ACOUNT)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PAGE_Label)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DAI_Label)
        Me.Controls.Add(Me.LabelMix1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TOTAL_COUNT)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Main"
        Me.Text = "KatiKati"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
