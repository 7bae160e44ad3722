<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubMain
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents LabelTITLE As System.Windows.Forms.Label
    Friend WithEvents LabelPSET4 As System.Windows.Forms.Label
    Friend WithEvents LabelPSET3 As System.Windows.Forms.Label
    Friend WithEvents LabelPSET2 As System.Windows.Forms.Label
    Friend WithEvents LabelPSET1 As System.Windows.Forms.Label
    Friend WithEvents LED4_6 As System.Windows.Forms.Label
    Friend WithEvents LED4_5 As System.Windows.Forms.Label
    Friend WithEvents LED4_4 As System.Windows.Forms.Label
    Friend WithEvents LED4_3 As System.Windows.Forms.Label
    Friend WithEvents LED4_2 As System.Windows.Forms.Label
    Friend WithEvents LED4_1 As System.Windows.Forms.Label
    Friend WithEvents LED3_6 As System.Windows.Forms.Label
    Friend WithEvents LED3_5 As System.Windows.Forms.Label
    Friend WithEvents LED3_4 As System.Windows.Forms.Label
    Friend WithEvents LED3_3 As System.Windows.Forms.Label
    Friend WithEvents LED3_2 As System.Windows.Forms.Label
    Friend WithEvents LED3_1 As System.Windows.Forms.Label
    Friend WithEvents LED2_6 As System.Windows.Forms.Label
    Friend WithEvents LED2_5 As System.Windows.Forms.Label
    Friend WithEvents LED2_4 As System.Windows.Forms.Label
    Friend WithEvents LED2_3 As System.Windows.Forms.Label
    Friend WithEvents LED2_2 As System.Windows.Forms.Label
    Friend WithEvents LED2_1 As System.Windows.Forms.Label
    Friend WithEvents LED1_6 As System.Windows.Forms.Label
    Friend WithEvents LED1_5 As System.Windows.Forms.Label
    Friend WithEvents LED1_4 As System.Windows.Forms.Label
    Friend WithEvents LED1_3 As System.Windows.Forms.Label
    Friend WithEvents LED1_2 As System.Windows.Forms.Label
    Friend WithEvents LED1_1 As System.Windows.Forms.Label
    Friend WithEvents LabelMix3Rate As System.Windows.Forms.Label
    Friend WithEvents LabelMix3 As System.Windows.Forms.Label
    Friend WithEvents LabelMix2Rate As System.Windows.Forms.Label
    Friend WithEvents LabelMix2 As System.Windows.Forms.Label
    Friend WithEvents LabelMix4Rate As System.Windows.Forms.Label
    Friend WithEvents LabelMix4 As System.Windows.Forms.Label
    Friend WithEvents LabelMix1Rate As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PAGE_Label As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DAI_Label As System.Windows.Forms.Label
    Friend WithEvents LabelMix1 As System.Windows.Forms.Label
    Friend WithEvents LabelBONUS As System.Windows.Forms.Label
    Friend WithEvents LabelERate As System.Windows.Forms.Label
    Friend WithEvents LabelDRate As System.Windows.Forms.Label
    Friend WithEvents LabelEcount As System.Windows.Forms.Label
    Friend WithEvents LabelDcount As System.Windows.Forms.Label
    Friend WithEvents LabelTOTALCOUNT As System.Windows.Forms.Label
    Friend WithEvents LabelCcount As System.Windows.Forms.Label
    Friend WithEvents LabelBcount As System.Windows.Forms.Label
    Friend WithEvents LabelAcount As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelCOUNT As System.Windows.Forms.Label
    Friend WithEvents LabelFcount As System.Windows.Forms.Label
    Friend WithEvents LabelFRate As System.Windows.Forms.Label
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents LabelE As System.Windows.Forms.Label
    Friend WithEvents LabelF As System.Windows.Forms.Label
    Friend WithEvents LabelCRate As System.Windows.Forms.Label
    Friend WithEvents LabelBRate As System.Windows.Forms.Label
    Friend WithEvents LabelARate As System.Windows.Forms.Label
    Friend WithEvents K5 As System.Windows.Forms.Label
    Friend WithEvents K2 As System.Windows.Forms.Label
    Friend WithEvents K3 As System.Windows.Forms.Label
    Friend WithEvents K4 As System.Windows.Forms.Label
    Friend WithEvents K1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.LabelTITLE = New System.Windows.Forms.Label
        Me.LabelPSET4 = New System.Windows.Forms.Label
        Me.LabelPSET3 = New System.Windows.Forms.Label
        Me.LabelPSET2 = New System.Windows.Forms.Label
        Me.LabelPSET1 = New System.Windows.Forms.Label
        Me.LED4_6 = New System.Windows.Forms.Label
        Me.LED4_5 = New System.Windows.Forms.Label
        Me.LED4_4 = New System.Windows.Forms.Label
        Me.LED4_3 = New System.Windows.Forms.Label
        Me.LED4_2 = New System.Windows.Forms.Label
        Me.LED4_1 = New System.Windows.Forms.Label
        Me.LED3_6 = New System.Windows.Forms.Label
        Me.LED3_5 = New System.Windows.Forms.Label
        Me.LED3_4 = New System.Windows.Forms.Label
        Me.LED3_3 = New System.Windows.Forms.Label
        Me.LED3_2 = New System.Windows.Forms.Label
        Me.LED3_1 = New System.Windows.Forms.Label
        Me.LED2_6 = New System.Windows.Forms.Label
        Me.LED2_5 = New System.Windows.Forms.Label
        Me.LED2_4 = New System.Windows.Forms.Label
        Me.LED2_3 = New System.Windows.Forms.Label
        Me.LED2_2 = New System.Windows.Forms.Label
        Me.LED2_1 = New System.Windows.Forms.Label
        Me.LED1_6 = New System.Windows.Forms.Label
        Me.LED1_5 = New System.Windows.Forms.Label
        Me.LED1_4 = New System.Windows.Forms.Label
        Me.LED1_3 = New System.Windows.Forms.Label
        Me.LED1_2 = New System.Windows.Forms.Label
        Me.LED1_1 = New System.Windows.Forms.Label
        Me.LabelMix3Rate = New System.Windows.Forms.Label
        Me.LabelMix3 = New System.Windows.Forms.Label
        Me.LabelMix2Rate = New System.Windows.Forms.Label
        Me.LabelMix2 = New System.Windows.Forms.Label
        Me.LabelMix4Rate = New System.Windows.Forms.Label
        Me.LabelMix4 = New System.Windows.Forms.Label
        Me.LabelMix1Rate = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PAGE_Label = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.DAI_Label = New System.Windows.Forms.Label
        Me.LabelMix1 = New System.Windows.Forms.Label
        Me.LabelBONUS = New System.Windows.Forms.Label
        Me.LabelERate = New System.Windows.Forms.Label
        Me.LabelDRate = New System.Windows.Forms.Label
        Me.LabelEcount = New System.Windows.Forms.Label
        Me.LabelDcount = New System.Windows.Forms.Label
        Me.LabelTOTALCOUNT = New System.Windows.Forms.Label
        Me.LabelCcount = New System.Windows.Forms.Label
        Me.LabelBcount = New System.Windows.Forms.Label
        Me.LabelAcount = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelCOUNT = New System.Windows.Forms.Label
        Me.LabelFcount = New System.Windows.Forms.Label
        Me.LabelFRate = New System.Windows.Forms.Label
        Me.LabelD = New System.Windows.Forms.Label
        Me.LabelE = New System.Windows.Forms.Label
        Me.LabelF = New System.Windows.Forms.Label
        Me.LabelCRate = New System.Windows.Forms.Label
        Me.LabelBRate = New System.Windows.Forms.Label
        Me.LabelARate = New System.Windows.Forms.Label
        Me.K5 = New System.Windows.Forms.Label
        Me.K2 = New System.Windows.Forms.Label
        Me.K3 = New System.Windows.Forms.Label
        Me.K4 = New System.Windows.Forms.Label
        Me.K1 = New System.Windows.Forms.Label
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "合算"
        '
        'LabelTITLE
        '
        Me.LabelTITLE.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelTITLE.ForeColor = System.Drawing.Color.Navy
        Me.LabelTITLE.Location = New System.Drawing.Point(64, 8)
        Me.LabelTITLE.Name = "LabelTITLE"
        Me.LabelTITLE.Size = New System.Drawing.Size(120, 15)
        Me.LabelTITLE.Text = "ULTRAMAN THE SLOT"
        Me.LabelTITLE.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelPSET4
        '
        Me.LabelPSET4.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET4.Location = New System.Drawing.Point(211, 69)
        Me.LabelPSET4.Name = "LabelPSET4"
        Me.LabelPSET4.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET4.Text = "5.5"
        '
        'LabelPSET3
        '
        Me.LabelPSET3.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET3.Location = New System.Drawing.Point(211, 55)
        Me.LabelPSET3.Name = "LabelPSET3"
        Me.LabelPSET3.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET3.Text = "5.5"
        '
        'LabelPSET2
        '
        Me.LabelPSET2.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET2.Location = New System.Drawing.Point(211, 41)
        Me.LabelPSET2.Name = "LabelPSET2"
        Me.LabelPSET2.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET2.Text = "5.5"
        '
        'LabelPSET1
        '
        Me.LabelPSET1.ForeColor = System.Drawing.Color.Cyan
        Me.LabelPSET1.Location = New System.Drawing.Point(211, 27)
        Me.LabelPSET1.Name = "LabelPSET1"
        Me.LabelPSET1.Size = New System.Drawing.Size(27, 17)
        Me.LabelPSET1.Text = "5.5"
        '
        'LED4_6
        '
        Me.LED4_6.BackColor = System.Drawing.Color.Lime
        Me.LED4_6.Location = New System.Drawing.Point(195, 73)
        Me.LED4_6.Name = "LED4_6"
        Me.LED4_6.Size = New System.Drawing.Size(12, 6)
        '
        'LED4_5
        '
        Me.LED4_5.BackColor = System.Drawing.Color.Lime
        Me.LED4_5.Location = New System.Drawing.Point(181, 73)
        Me.LED4_5.Name = "LED4_5"
        Me.LED4_5.Size = New System.Drawing.Size(12, 6)
        '
        'LED4_4
        '
        Me.LED4_4.BackColor = System.Drawing.Color.Lime
        Me.LED4_4.Location = New System.Drawing.Point(167, 73)
        Me.LED4_4.Name = "LED4_4"
        Me.LED4_4.Size = New System.Drawing.Size(12, 6)
        '
        'LED4_3
        '
        Me.LED4_3.BackColor = System.Drawing.Color.Lime
        Me.LED4_3.Location = New System.Drawing.Point(153, 73)
        Me.LED4_3.Name = "LED4_3"
        Me.LED4_3.Size = New System.Drawing.Size(12, 6)
        '
        'LED4_2
        '
        Me.LED4_2.BackColor = System.Drawing.Color.Lime
        Me.LED4_2.Location = New System.Drawing.Point(139, 73)
        Me.LED4_2.Name = "LED4_2"
        Me.LED4_2.Size = New System.Drawing.Size(12, 6)
        '
        'LED4_1
        '
        Me.LED4_1.BackColor = System.Drawing.Color.Lime
        Me.LED4_1.Location = New System.Drawing.Point(125, 73)
        Me.LED4_1.Name = "LED4_1"
        Me.LED4_1.Size = New System.Drawing.Size(12, 6)
        '
        'LED3_6
        '
        Me.LED3_6.BackColor = System.Drawing.Color.Lime
        Me.LED3_6.Location = New System.Drawing.Point(195, 59)
        Me.LED3_6.Name = "LED3_6"
        Me.LED3_6.Size = New System.Drawing.Size(12, 6)
        '
        'LED3_5
        '
        Me.LED3_5.BackColor = System.Drawing.Color.Lime
        Me.LED3_5.Location = New System.Drawing.Point(181, 59)
        Me.LED3_5.Name = "LED3_5"
        Me.LED3_5.Size = New System.Drawing.Size(12, 6)
        '
        'LED3_4
        '
        Me.LED3_4.BackColor = System.Drawing.Color.Lime
        Me.LED3_4.Location = New System.Drawing.Point(167, 59)
        Me.LED3_4.Name = "LED3_4"
        Me.LED3_4.Size = New System.Drawing.Size(12, 6)
        '
        'LED3_3
        '
        Me.LED3_3.BackColor = System.Drawing.Color.Lime
        Me.LED3_3.Location = New System.Drawing.Point(153, 59)
        Me.LED3_3.Name = "LED3_3"
        Me.LED3_3.Size = New System.Drawing.Size(12, 6)
        '
        'LED3_2
        '
        Me.LED3_2.BackColor = System.Drawing.Color.Lime
        Me.LED3_2.Location = New System.Drawing.Point(139, 59)
        Me.LED3_2.Name = "LED3_2"
        Me.LED3_2.Size = New System.Drawing.Size(12, 6)
        '
        'LED3_1
        '
        Me.LED3_1.BackColor = System.Drawing.Color.Lime
        Me.LED3_1.Location = New System.Drawing.Point(125, 59)
        Me.LED3_1.Name = "LED3_1"
        Me.LED3_1.Size = New System.Drawing.Size(12, 6)
        '
        'LED2_6
        '
        Me.LED2_6.BackColor = System.Drawing.Color.Lime
        Me.LED2_6.Location = New System.Drawing.Point(195, 45)
        Me.LED2_6.Name = "LED2_6"
        Me.LED2_6.Size = New System.Drawing.Size(12, 6)
        '
        'LED2_5
        '
        Me.LED2_5.BackColor = System.Drawing.Color.Lime
        Me.LED2_5.Location = New System.Drawing.Point(181, 45)
        Me.LED2_5.Name = "LED2_5"
        Me.LED2_5.Size = New System.Drawing.Size(12, 6)
        '
        'LED2_4
        '
        Me.LED2_4.BackColor = System.Drawing.Color.Lime
        Me.LED2_4.Location = New System.Drawing.Point(167, 45)
        Me.LED2_4.Name = "LED2_4"
        Me.LED2_4.Size = New System.Drawing.Size(12, 6)
        '
        'LED2_3
        '
        Me.LED2_3.BackColor = System.Drawing.Color.Lime
        Me.LED2_3.Location = New System.Drawing.Point(153, 45)
        Me.LED2_3.Name = "LED2_3"
        Me.LED2_3.Size = New System.Drawing.Size(12, 6)
        '
        'LED2_2
        '
        Me.LED2_2.BackColor = System.Drawing.Color.Lime
        Me.LED2_2.Location = New System.Drawing.Point(139, 45)
        Me.LED2_2.Name = "LED2_2"
        Me.LED2_2.Size = New System.Drawing.Size(12, 6)
        '
        'LED2_1
        '
        Me.LED2_1.BackColor = System.Drawing.Color.Lime
        Me.LED2_1.Location = New System.Drawing.Point(125, 45)
        Me.LED2_1.Name = "LED2_1"
        Me.LED2_1.Size = New System.Drawing.Size(12, 6)
        '
        'LED1_6
        '
        Me.LED1_6.BackColor = System.Drawing.Color.Lime
        Me.LED1_6.Location = New System.Drawing.Point(195, 31)
        Me.LED1_6.Name = "LED1_6"
        Me.LED1_6.Size = New System.Drawing.Size(12, 6)
        '
        'LED1_5
        '
        Me.LED1_5.BackColor = System.Drawing.Color.Lime
        Me.LED1_5.Location = New System.Drawing.Point(181, 31)
        Me.LED1_5.Name = "LED1_5"
        Me.LED1_5.Size = New System.Drawing.Size(12, 6)
        '
        'LED1_4
        '
        Me.LED1_4.BackColor = System.Drawing.Color.Lime
        Me.LED1_4.Location = New System.Drawing.Point(167, 31)
        Me.LED1_4.Name = "LED1_4"
        Me.LED1_4.Size = New System.Drawing.Size(12, 6)
        '
        'LED1_3
        '
        Me.LED1_3.BackColor = System.Drawing.Color.Lime
        Me.LED1_3.Location = New System.Drawing.Point(153, 31)
        Me.LED1_3.Name = "LED1_3"
        Me.LED1_3.Size = New System.Drawing.Size(12, 6)
        '
        'LED1_2
        '
        Me.LED1_2.BackColor = System.Drawing.Color.Lime
        Me.LED1_2.Location = New System.Drawing.Point(139, 31)
        Me.LED1_2.Name = "LED1_2"
        Me.LED1_2.Size = New System.Drawing.Size(12, 6)
        '
        'LED1_1
        '
        Me.LED1_1.BackColor = System.Drawing.Color.Lime
        Me.LED1_1.Location = New System.Drawing.Point(125, 31)
        Me.LED1_1.Name = "LED1_1"
        Me.LED1_1.Size = New System.Drawing.Size(12, 6)
        '
        'LabelMix3Rate
        '
        Me.LabelMix3Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix3Rate.Location = New System.Drawing.Point(61, 55)
        Me.LabelMix3Rate.Name = "LabelMix3Rate"
        Me.LabelMix3Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix3Rate.Text = "5.55"
        '
        'LabelMix3
        '
        Me.LabelMix3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix3.ForeColor = System.Drawing.Color.Black
        Me.LabelMix3.Location = New System.Drawing.Point(11, 56)
        Me.LabelMix3.Name = "LabelMix3"
        Me.LabelMix3.Size = New System.Drawing.Size(50, 15)
        Me.LabelMix3.Text = "REG"
        '
        'LabelMix2Rate
        '
        Me.LabelMix2Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix2Rate.Location = New System.Drawing.Point(61, 41)
        Me.LabelMix2Rate.Name = "LabelMix2Rate"
        Me.LabelMix2Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix2Rate.Text = "5.55"
        '
        'LabelMix2
        '
        Me.LabelMix2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix2.ForeColor = System.Drawing.Color.Black
        Me.LabelMix2.Location = New System.Drawing.Point(11, 42)
        Me.LabelMix2.Name = "LabelMix2"
        Me.LabelMix2.Size = New System.Drawing.Size(50, 15)
        Me.LabelMix2.Text = "BIG"
        '
        'LabelMix4Rate
        '
        Me.LabelMix4Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix4Rate.Location = New System.Drawing.Point(61, 69)
        Me.LabelMix4Rate.Name = "LabelMix4Rate"
        Me.LabelMix4Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix4Rate.Text = "5.55"
        '
        'LabelMix4
        '
        Me.LabelMix4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix4.ForeColor = System.Drawing.Color.Black
        Me.LabelMix4.Location = New System.Drawing.Point(11, 70)
        Me.LabelMix4.Name = "LabelMix4"
        Me.LabelMix4.Size = New System.Drawing.Size(50, 15)
        Me.LabelMix4.Text = "SIN"
        '
        'LabelMix1Rate
        '
        Me.LabelMix1Rate.ForeColor = System.Drawing.Color.White
        Me.LabelMix1Rate.Location = New System.Drawing.Point(61, 27)
        Me.LabelMix1Rate.Name = "LabelMix1Rate"
        Me.LabelMix1Rate.Size = New System.Drawing.Size(57, 17)
        Me.LabelMix1Rate.Text = "1/ 1000.5"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(185, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 15)
        Me.Label12.Text = "PAGE"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PAGE_Label
        '
        Me.PAGE_Label.BackColor = System.Drawing.Color.Gray
        Me.PAGE_Label.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.PAGE_Label.ForeColor = System.Drawing.Color.Black
        Me.PAGE_Label.Location = New System.Drawing.Point(215, 6)
        Me.PAGE_Label.Name = "PAGE_Label"
        Me.PAGE_Label.Size = New System.Drawing.Size(22, 18)
        Me.PAGE_Label.Text = "10"
        Me.PAGE_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(37, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 15)
        Me.Label3.Text = "番台"
        '
        'DAI_Label
        '
        Me.DAI_Label.BackColor = System.Drawing.Color.Gray
        Me.DAI_Label.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.DAI_Label.ForeColor = System.Drawing.Color.Black
        Me.DAI_Label.Location = New System.Drawing.Point(2, 7)
        Me.DAI_Label.Name = "DAI_Label"
        Me.DAI_Label.Size = New System.Drawing.Size(35, 18)
        Me.DAI_Label.Text = "9999"
        Me.DAI_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelMix1
        '
        Me.LabelMix1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelMix1.ForeColor = System.Drawing.Color.Black
        Me.LabelMix1.Location = New System.Drawing.Point(11, 28)
        Me.LabelMix1.Name = "LabelMix1"
        Me.LabelMix1.Size = New System.Drawing.Size(50, 15)
        Me.LabelMix1.Text = "BONUS"
        '
        'LabelBONUS
        '
        Me.LabelBONUS.BackColor = System.Drawing.Color.Gray
        Me.LabelBONUS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LabelBONUS.ForeColor = System.Drawing.Color.White
        Me.LabelBONUS.Location = New System.Drawing.Point(12, 245)
        Me.LabelBONUS.Name = "LabelBONUS"
        Me.LabelBONUS.Size = New System.Drawing.Size(50, 15)
        Me.LabelBONUS.Text = "AUTO"
        Me.LabelBONUS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelERate
        '
        Me.LabelERate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelERate.ForeColor = System.Drawing.Color.Black
        Me.LabelERate.Location = New System.Drawing.Point(123, 135)
        Me.LabelERate.Name = "LabelERate"
        Me.LabelERate.Size = New System.Drawing.Size(50, 15)
        Me.LabelERate.Text = "205.55"
        Me.LabelERate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelDRate
        '
        Me.LabelDRate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelDRate.ForeColor = System.Drawing.Color.Black
        Me.LabelDRate.Location = New System.Drawing.Point(68, 135)
        Me.LabelDRate.Name = "LabelDRate"
        Me.LabelDRate.Size = New System.Drawing.Size(50, 15)
        Me.LabelDRate.Text = "205.55"
        Me.LabelDRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelEcount
        '
        Me.LabelEcount.BackColor = System.Drawing.Color.Black
        Me.LabelEcount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEcount.ForeColor = System.Drawing.Color.White
        Me.LabelEcount.Location = New System.Drawing.Point(124, 152)
        Me.LabelEcount.Name = "LabelEcount"
        Me.LabelEcount.Size = New System.Drawing.Size(50, 22)
        Me.LabelEcount.Text = "9999"
        Me.LabelEcount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelDcount
        '
        Me.LabelDcount.BackColor = System.Drawing.Color.Black
        Me.LabelDcount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelDcount.ForeColor = System.Drawing.Color.White
        Me.LabelDcount.Location = New System.Drawing.Point(68, 152)
        Me.LabelDcount.Name = "LabelDcount"
        Me.LabelDcount.Size = New System.Drawing.Size(50, 22)
        Me.LabelDcount.Text = "9999"
        Me.LabelDcount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelTOTALCOUNT
        '
        Me.LabelTOTALCOUNT.BackColor = System.Drawing.Color.Black
        Me.LabelTOTALCOUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelTOTALCOUNT.ForeColor = System.Drawing.Color.White
        Me.LabelTOTALCOUNT.Location = New System.Drawing.Point(12, 152)
        Me.LabelTOTALCOUNT.Name = "LabelTOTALCOUNT"
        Me.LabelTOTALCOUNT.Size = New System.Drawing.Size(50, 22)
        Me.LabelTOTALCOUNT.Text = "9999"
        Me.LabelTOTALCOUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelCcount
        '
        Me.LabelCcount.BackColor = System.Drawing.Color.Red
        Me.LabelCcount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelCcount.ForeColor = System.Drawing.Color.White
        Me.LabelCcount.Location = New System.Drawing.Point(180, 204)
        Me.LabelCcount.Name = "LabelCcount"
        Me.LabelCcount.Size = New System.Drawing.Size(50, 22)
        Me.LabelCcount.Text = "9999"
        Me.LabelCcount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelBcount
        '
        Me.LabelBcount.BackColor = System.Drawing.Color.Black
        Me.LabelBcount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelBcount.ForeColor = System.Drawing.Color.White
        Me.LabelBcount.Location = New System.Drawing.Point(124, 204)
        Me.LabelBcount.Name = "LabelBcount"
        Me.LabelBcount.Size = New System.Drawing.Size(50, 22)
        Me.LabelBcount.Text = "9999"
        Me.LabelBcount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelAcount
        '
        Me.LabelAcount.BackColor = System.Drawing.Color.Black
        Me.LabelAcount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelAcount.ForeColor = System.Drawing.Color.White
        Me.LabelAcount.Location = New System.Drawing.Point(68, 204)
        Me.LabelAcount.Name = "LabelAcount"
        Me.LabelAcount.Size = New System.Drawing.Size(50, 22)
        Me.LabelAcount.Text = "9999"
        Me.LabelAcount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gray
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(6, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.Text = "↑確率"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelCOUNT
        '
        Me.LabelCOUNT.BackColor = System.Drawing.Color.Black
        Me.LabelCOUNT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelCOUNT.ForeColor = System.Drawing.Color.White
        Me.LabelCOUNT.Location = New System.Drawing.Point(12, 204)
        Me.LabelCOUNT.Name = "LabelCOUNT"
        Me.LabelCOUNT.Size = New System.Drawing.Size(50, 22)
        Me.LabelCOUNT.Text = "9999"
        Me.LabelCOUNT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelFcount
        '
        Me.LabelFcount.BackColor = System.Drawing.Color.Black
        Me.LabelFcount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelFcount.ForeColor = System.Drawing.Color.White
        Me.LabelFcount.Location = New System.Drawing.Point(180, 152)
        Me.LabelFcount.Name = "LabelFcount"
        Me.LabelFcount.Size = New System.Drawing.Size(50, 22)
        Me.LabelFcount.Text = "9999"
        Me.LabelFcount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelFRate
        '
        Me.LabelFRate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelFRate.ForeColor = System.Drawing.Color.Black
        Me.LabelFRate.Location = New System.Drawing.Point(179, 135)
        Me.LabelFRate.Name = "LabelFRate"
        Me.LabelFRate.Size = New System.Drawing.Size(50, 15)
        Me.LabelFRate.Text = "205.55"
        Me.LabelFRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelD
        '
        Me.LabelD.BackColor = System.Drawing.Color.Crimson
        Me.LabelD.ForeColor = System.Drawing.Color.Black
        Me.LabelD.Location = New System.Drawing.Point(68, 174)
        Me.LabelD.Name = "LabelD"
        Me.LabelD.Size = New System.Drawing.Size(50, 17)
        Me.LabelD.Text = "チェリー"
        Me.LabelD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelE
        '
        Me.LabelE.BackColor = System.Drawing.Color.Green
        Me.LabelE.ForeColor = System.Drawing.Color.Black
        Me.LabelE.Location = New System.Drawing.Point(125, 174)
        Me.LabelE.Name = "LabelE"
        Me.LabelE.Size = New System.Drawing.Size(50, 17)
        Me.LabelE.Text = "スイカ"
        Me.LabelE.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelF
        '
        Me.LabelF.BackColor = System.Drawing.Color.Yellow
        Me.LabelF.ForeColor = System.Drawing.Color.Black
        Me.LabelF.Location = New System.Drawing.Point(180, 174)
        Me.LabelF.Name = "LabelF"
        Me.LabelF.Size = New System.Drawing.Size(50, 17)
        Me.LabelF.Text = "１枚役"
        Me.LabelF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelCRate
        '
        Me.LabelCRate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelCRate.ForeColor = System.Drawing.Color.Black
        Me.LabelCRate.Location = New System.Drawing.Point(181, 244)
        Me.LabelCRate.Name = "LabelCRate"
        Me.LabelCRate.Size = New System.Drawing.Size(50, 15)
        Me.LabelCRate.Text = "555.55"
        Me.LabelCRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelBRate
        '
        Me.LabelBRate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelBRate.ForeColor = System.Drawing.Color.Black
        Me.LabelBRate.Location = New System.Drawing.Point(124, 244)
        Me.LabelBRate.Name = "LabelBRate"
        Me.LabelBRate.Size = New System.Drawing.Size(50, 15)
        Me.LabelBRate.Text = "555.55"
        Me.LabelBRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelARate
        '
        Me.LabelARate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelARate.ForeColor = System.Drawing.Color.Black
        Me.LabelARate.Location = New System.Drawing.Point(68, 244)
        Me.LabelARate.Name = "LabelARate"
        Me.LabelARate.Size = New System.Drawing.Size(50, 15)
        Me.LabelARate.Text = "205.55"
        Me.LabelARate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'K5
        '
        Me.K5.BackColor = System.Drawing.Color.DarkGray
        Me.K5.ForeColor = System.Drawing.Color.Black
        Me.K5.Location = New System.Drawing.Point(12, 174)
        Me.K5.Name = "K5"
        Me.K5.Size = New System.Drawing.Size(50, 17)
        Me.K5.Text = "TOTAL"
        Me.K5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'K2
        '
        Me.K2.BackColor = System.Drawing.Color.Crimson
        Me.K2.ForeColor = System.Drawing.Color.Black
        Me.K2.Location = New System.Drawing.Point(68, 226)
        Me.K2.Name = "K2"
        Me.K2.Size = New System.Drawing.Size(50, 17)
        Me.K2.Text = "チェリー"
        Me.K2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'K3
        '
        Me.K3.BackColor = System.Drawing.Color.Green
        Me.K3.ForeColor = System.Drawing.Color.Black
        Me.K3.Location = New System.Drawing.Point(124, 226)
        Me.K3.Name = "K3"
        Me.K3.Size = New System.Drawing.Size(50, 17)
        Me.K3.Text = "スイカ"
        Me.K3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'K4
        '
        Me.K4.BackColor = System.Drawing.Color.Yellow
        Me.K4.ForeColor = System.Drawing.Color.Black
        Me.K4.Location = New System.Drawing.Point(180, 226)
        Me.K4.Name = "K4"
        Me.K4.Size = New System.Drawing.Size(50, 17)
        Me.K4.Text = "１枚役"
        Me.K4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'K1
        '
        Me.K1.BackColor = System.Drawing.Color.DarkGray
        Me.K1.ForeColor = System.Drawing.Color.Black
        Me.K1.Location = New System.Drawing.Point(12, 226)
        Me.K1.Name = "K1"
        Me.K1.Size = New System.Drawing.Size(50, 17)
        Me.K1.Text = "GAME"
        Me.K1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "通常時⇒"
        '
        'SubMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.K1)
        Me.Controls.Add(Me.K4)
        Me.Controls.Add(Me.K3)
        Me.Controls.Add(Me.K2)
        Me.Controls.Add(Me.K5)
        Me.Controls.Add(Me.LabelF)
        Me.Controls.Add(Me.LabelE)
        Me.Controls.Add(Me.LabelD)
        Me.Controls.Add(Me.LabelFRate)
        Me.Controls.Add(Me.LabelFcount)
        Me.Controls.Add(Me.LabelBONUS)
        Me.Controls.Add(Me.LabelERate)
        Me.Controls.Add(Me.LabelDRate)
        Me.Controls.Add(Me.LabelEcount)
        Me.Controls.Add(Me.LabelDcount)
        Me.Controls.Add(Me.LabelTOTALCOUNT)
        Me.Controls.Add(Me.LabelBRate)
        Me.Controls.Add(Me.LabelCRate)
        Me.Controls.Add(Me.LabelARate)
        Me.Controls.Add(Me.LabelCcount)
        Me.Controls.Add(Me.LabelBcount)
        Me.Controls.Add(Me.LabelAcount)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelCOUNT)
        Me.Controls.Add(Me.LabelTITLE)
        Me.Controls.Add(Me.LabelPSET4)
        Me.Controls.Add(Me.LabelPSET3)
        Me.Controls.Add(Me.LabelPSET2)
        Me.Controls.Add(Me.LabelPSET1)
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
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PAGE_Label)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DAI_Label)
        Me.Controls.Add(Me.LabelMix1)
        Me.Menu = Me.mainMenu1
        Me.Name = "SubMain"
        Me.Text = "BONUS"
        Me.ResumeLayout(False)

    End Sub
End Class
