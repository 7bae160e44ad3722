<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HardwareButton1 = New Microsoft.WindowsCE.Forms.HardwareButton
        Me.START_COUNT = New System.Windows.Forms.Label
        Me.NO_COUNT = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.DAI_NUMBER = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PAGE_LabelD = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AC_Label = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.KC = New System.Windows.Forms.Button
        Me.K3 = New System.Windows.Forms.Button
        Me.K6 = New System.Windows.Forms.Button
        Me.K9 = New System.Windows.Forms.Button
        Me.K2 = New System.Windows.Forms.Button
        Me.K5 = New System.Windows.Forms.Button
        Me.K8 = New System.Windows.Forms.Button
        Me.K1 = New System.Windows.Forms.Button
        Me.K4 = New System.Windows.Forms.Button
        Me.K7 = New System.Windows.Forms.Button
        Me.K0 = New System.Windows.Forms.Button
        Me.KT = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.title7 = New System.Windows.Forms.Label
        Me.title13 = New System.Windows.Forms.Label
        Me.title12 = New System.Windows.Forms.Label
        Me.title10 = New System.Windows.Forms.Label
        Me.title11 = New System.Windows.Forms.Label
        Me.title9 = New System.Windows.Forms.Label
        Me.title8 = New System.Windows.Forms.Label
        Me.title0 = New System.Windows.Forms.Label
        Me.title6 = New System.Windows.Forms.Label
        Me.title5 = New System.Windows.Forms.Label
        Me.title3 = New System.Windows.Forms.Label
        Me.title4 = New System.Windows.Forms.Label
        Me.title2 = New System.Windows.Forms.Label
        Me.title1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'START_COUNT
        '
        Me.START_COUNT.BackColor = System.Drawing.Color.Black
        Me.START_COUNT.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.START_COUNT.ForeColor = System.Drawing.Color.White
        Me.START_COUNT.Location = New System.Drawing.Point(22, 78)
        Me.START_COUNT.Name = "START_COUNT"
        Me.START_COUNT.Size = New System.Drawing.Size(67, 25)
        Me.START_COUNT.Text = "9999"
        Me.START_COUNT.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'NO_COUNT
        '
        Me.NO_COUNT.BackColor = System.Drawing.Color.Black
        Me.NO_COUNT.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.NO_COUNT.ForeColor = System.Drawing.Color.White
        Me.NO_COUNT.Location = New System.Drawing.Point(103, 78)
        Me.NO_COUNT.Name = "NO_COUNT"
        Me.NO_COUNT.Size = New System.Drawing.Size(42, 25)
        Me.NO_COUNT.Text = "0"
        Me.NO_COUNT.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.Text = "START"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(86, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 16)
        Me.Label5.Text = "NO COUNT"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DAI_NUMBER
        '
        Me.DAI_NUMBER.BackColor = System.Drawing.Color.Black
        Me.DAI_NUMBER.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.DAI_NUMBER.ForeColor = System.Drawing.Color.White
        Me.DAI_NUMBER.Location = New System.Drawing.Point(118, 27)
        Me.DAI_NUMBER.Name = "DAI_NUMBER"
        Me.DAI_NUMBER.Size = New System.Drawing.Size(55, 25)
        Me.DAI_NUMBER.Text = "0"
        Me.DAI_NUMBER.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(182, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 18)
        Me.Label9.Text = "番台"
        '
        'PAGE_LabelD
        '
        Me.PAGE_LabelD.BackColor = System.Drawing.Color.Black
        Me.PAGE_LabelD.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.PAGE_LabelD.ForeColor = System.Drawing.Color.White
        Me.PAGE_LabelD.Location = New System.Drawing.Point(34, 27)
        Me.PAGE_LabelD.Name = "PAGE_LabelD"
        Me.PAGE_LabelD.Size = New System.Drawing.Size(30, 25)
        Me.PAGE_LabelD.Text = "1"
        Me.PAGE_LabelD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(70, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 16)
        Me.Label2.Text = "Page"
        '
        'AC_Label
        '
        Me.AC_Label.BackColor = System.Drawing.Color.Gray
        Me.AC_Label.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.AC_Label.ForeColor = System.Drawing.Color.Black
        Me.AC_Label.Location = New System.Drawing.Point(161, 78)
        Me.AC_Label.Name = "AC_Label"
        Me.AC_Label.Size = New System.Drawing.Size(67, 24)
        Me.AC_Label.Text = "RESET"
        Me.AC_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(13, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(215, 14)
        Me.Label1.Text = "TITLE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "CANCEL"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "START"
        '
        'KC
        '
        Me.KC.Location = New System.Drawing.Point(172, 191)
        Me.KC.Name = "KC"
        Me.KC.Size = New System.Drawing.Size(46, 30)
        Me.KC.TabIndex = 65
        Me.KC.TabStop = False
        Me.KC.Text = "Clear"
        '
        'K3
        '
        Me.K3.Location = New System.Drawing.Point(118, 119)
        Me.K3.Name = "K3"
        Me.K3.Size = New System.Drawing.Size(37, 30)
        Me.K3.TabIndex = 56
        Me.K3.TabStop = False
        Me.K3.Text = "3"
        '
        'K6
        '
        Me.K6.Location = New System.Drawing.Point(118, 155)
        Me.K6.Name = "K6"
        Me.K6.Size = New System.Drawing.Size(37, 30)
        Me.K6.TabIndex = 59
        Me.K6.Text = "6"
        '
        'K9
        '
        Me.K9.Location = New System.Drawing.Point(118, 191)
        Me.K9.Name = "K9"
        Me.K9.Size = New System.Drawing.Size(37, 30)
        Me.K9.TabIndex = 62
        Me.K9.Text = "9"
        '
        'K2
        '
        Me.K2.Location = New System.Drawing.Point(75, 119)
        Me.K2.Name = "K2"
        Me.K2.Size = New System.Drawing.Size(37, 30)
        Me.K2.TabIndex = 55
        Me.K2.TabStop = False
        Me.K2.Text = "2"
        '
        'K5
        '
        Me.K5.Location = New System.Drawing.Point(75, 155)
        Me.K5.Name = "K5"
        Me.K5.Size = New System.Drawing.Size(37, 30)
        Me.K5.TabIndex = 58
        Me.K5.Text = "5"
        '
        'K8
        '
        Me.K8.Location = New System.Drawing.Point(75, 191)
        Me.K8.Name = "K8"
        Me.K8.Size = New System.Drawing.Size(37, 30)
        Me.K8.TabIndex = 61
        Me.K8.Text = "8"
        '
        'K1
        '
        Me.K1.Location = New System.Drawing.Point(32, 119)
        Me.K1.Name = "K1"
        Me.K1.Size = New System.Drawing.Size(37, 30)
        Me.K1.TabIndex = 54
        Me.K1.TabStop = False
        Me.K1.Text = "1"
        '
        'K4
        '
        Me.K4.Location = New System.Drawing.Point(32, 155)
        Me.K4.Name = "K4"
        Me.K4.Size = New System.Drawing.Size(37, 30)
        Me.K4.TabIndex = 57
        Me.K4.Text = "4"
        '
        'K7
        '
        Me.K7.Location = New System.Drawing.Point(32, 191)
        Me.K7.Name = "K7"
        Me.K7.Size = New System.Drawing.Size(37, 30)
        Me.K7.TabIndex = 60
        Me.K7.Text = "7"
        '
        'K0
        '
        Me.K0.Location = New System.Drawing.Point(75, 227)
        Me.K0.Name = "K0"
        Me.K0.Size = New System.Drawing.Size(37, 30)
        Me.K0.TabIndex = 64
        Me.K0.Text = "0"
        '
        'KT
        '
        Me.KT.Location = New System.Drawing.Point(172, 119)
        Me.KT.Name = "KT"
        Me.KT.Size = New System.Drawing.Size(46, 30)
        Me.KT.TabIndex = 76
        Me.KT.Text = "Touch"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.title7)
        Me.Panel1.Controls.Add(Me.title13)
        Me.Panel1.Controls.Add(Me.title12)
        Me.Panel1.Controls.Add(Me.title10)
        Me.Panel1.Controls.Add(Me.title11)
        Me.Panel1.Controls.Add(Me.title9)
        Me.Panel1.Controls.Add(Me.title8)
        Me.Panel1.Controls.Add(Me.title0)
        Me.Panel1.Controls.Add(Me.title6)
        Me.Panel1.Controls.Add(Me.title5)
        Me.Panel1.Controls.Add(Me.title3)
        Me.Panel1.Controls.Add(Me.title4)
        Me.Panel1.Controls.Add(Me.title2)
        Me.Panel1.Controls.Add(Me.title1)
        Me.Panel1.Location = New System.Drawing.Point(3, 106)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(234, 162)
        '
        'title7
        '
        Me.title7.BackColor = System.Drawing.Color.Thistle
        Me.title7.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title7.Location = New System.Drawing.Point(119, 32)
        Me.title7.Name = "title7"
        Me.title7.Size = New System.Drawing.Size(115, 14)
        Me.title7.Text = "TITLE"
        Me.title7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title13
        '
        Me.title13.BackColor = System.Drawing.Color.Thistle
        Me.title13.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title13.Location = New System.Drawing.Point(119, 116)
        Me.title13.Name = "title13"
        Me.title13.Size = New System.Drawing.Size(115, 14)
        Me.title13.Text = "TITLE"
        Me.title13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title12
        '
        Me.title12.BackColor = System.Drawing.Color.Thistle
        Me.title12.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title12.Location = New System.Drawing.Point(119, 102)
        Me.title12.Name = "title12"
        Me.title12.Size = New System.Drawing.Size(115, 14)
        Me.title12.Text = "TITLE"
        Me.title12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title10
        '
        Me.title10.BackColor = System.Drawing.Color.Thistle
        Me.title10.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title10.Location = New System.Drawing.Point(119, 74)
        Me.title10.Name = "title10"
        Me.title10.Size = New System.Drawing.Size(115, 14)
        Me.title10.Text = "TITLE"
        Me.title10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title11
        '
        Me.title11.BackColor = System.Drawing.Color.Thistle
        Me.title11.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title11.Location = New System.Drawing.Point(119, 88)
        Me.title11.Name = "title11"
        Me.title11.Size = New System.Drawing.Size(115, 14)
        Me.title11.Text = "TITLE"
        Me.title11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title9
        '
        Me.title9.BackColor = System.Drawing.Color.Thistle
        Me.title9.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title9.Location = New System.Drawing.Point(119, 60)
        Me.title9.Name = "title9"
        Me.title9.Size = New System.Drawing.Size(115, 14)
        Me.title9.Text = "TITLE"
        Me.title9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title8
        '
        Me.title8.BackColor = System.Drawing.Color.Thistle
        Me.title8.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title8.Location = New System.Drawing.Point(119, 46)
        Me.title8.Name = "title8"
        Me.title8.Size = New System.Drawing.Size(115, 14)
        Me.title8.Text = "TITLE"
        Me.title8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title0
        '
        Me.title0.BackColor = System.Drawing.Color.Thistle
        Me.title0.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title0.Location = New System.Drawing.Point(0, 32)
        Me.title0.Name = "title0"
        Me.title0.Size = New System.Drawing.Size(115, 14)
        Me.title0.Text = "TITLE"
        Me.title0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title6
        '
        Me.title6.BackColor = System.Drawing.Color.Thistle
        Me.title6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title6.Location = New System.Drawing.Point(0, 116)
        Me.title6.Name = "title6"
        Me.title6.Size = New System.Drawing.Size(115, 14)
        Me.title6.Text = "TITLE"
        Me.title6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title5
        '
        Me.title5.BackColor = System.Drawing.Color.Thistle
        Me.title5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title5.Location = New System.Drawing.Point(0, 102)
        Me.title5.Name = "title5"
        Me.title5.Size = New System.Drawing.Size(115, 14)
        Me.title5.Text = "TITLE"
        Me.title5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title3
        '
        Me.title3.BackColor = System.Drawing.Color.Thistle
        Me.title3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title3.Location = New System.Drawing.Point(0, 74)
        Me.title3.Name = "title3"
        Me.title3.Size = New System.Drawing.Size(115, 14)
        Me.title3.Text = "TITLE"
        Me.title3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title4
        '
        Me.title4.BackColor = System.Drawing.Color.Thistle
        Me.title4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title4.Location = New System.Drawing.Point(0, 88)
        Me.title4.Name = "title4"
        Me.title4.Size = New System.Drawing.Size(115, 14)
        Me.title4.Text = "TITLE"
        Me.title4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title2
        '
        Me.title2.BackColor = System.Drawing.Color.Thistle
        Me.title2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title2.Location = New System.Drawing.Point(0, 60)
        Me.title2.Name = "title2"
        Me.title2.Size = New System.Drawing.Size(115, 14)
        Me.title2.Text = "TITLE"
        Me.title2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title1
        '
        Me.title1.BackColor = System.Drawing.Color.Thistle
        Me.title1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title1.Location = New System.Drawing.Point(0, 46)
        Me.title1.Name = "title1"
        Me.title1.Size = New System.Drawing.Size(115, 14)
        Me.title1.Text = "TITLE"
        Me.title1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DialogForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.KT)
        Me.Controls.Add(Me.KC)
        Me.Controls.Add(Me.K3)
        Me.Controls.Add(Me.K6)
        Me.Controls.Add(Me.K9)
        Me.Controls.Add(Me.K2)
        Me.Controls.Add(Me.K5)
        Me.Controls.Add(Me.K8)
        Me.Controls.Add(Me.K1)
        Me.Controls.Add(Me.K4)
        Me.Controls.Add(Me.K7)
        Me.Controls.Add(Me.K0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AC_Label)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PAGE_LabelD)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DAI_NUMBER)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NO_COUNT)
        Me.Controls.Add(Me.START_COUNT)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.KeyPreview = True
        Me.Menu = Me.MainMenu1
        Me.Name = "DialogForm"
        Me.Text = "START Setting"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HardwareButton1 As Microsoft.WindowsCE.Forms.HardwareButton
    Friend WithEvents START_COUNT As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DAI_NUMBER As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PAGE_LabelD As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AC_Label As System.Windows.Forms.Label
    Friend WithEvents NO_COUNT As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents KC As System.Windows.Forms.Button
    Friend WithEvents K3 As System.Windows.Forms.Button
    Friend WithEvents K6 As System.Windows.Forms.Button
    Friend WithEvents K9 As System.Windows.Forms.Button
    Friend WithEvents K2 As System.Windows.Forms.Button
    Friend WithEvents K5 As System.Windows.Forms.Button
    Friend WithEvents K8 As System.Windows.Forms.Button
    Friend WithEvents K1 As System.Windows.Forms.Button
    Friend WithEvents K4 As System.Windows.Forms.Button
    Friend WithEvents K7 As System.Windows.Forms.Button
    Friend WithEvents K0 As System.Windows.Forms.Button
    Friend WithEvents KT As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents title7 As System.Windows.Forms.Label
    Friend WithEvents title13 As System.Windows.Forms.Label
    Friend WithEvents title12 As System.Windows.Forms.Label
    Friend WithEvents title10 As System.Windows.Forms.Label
    Friend WithEvents title11 As System.Windows.Forms.Label
    Friend WithEvents title9 As System.Windows.Forms.Label
    Friend WithEvents title8 As System.Windows.Forms.Label
    Friend WithEvents title0 As System.Windows.Forms.Label
    Friend WithEvents title6 As System.Windows.Forms.Label
    Friend WithEvents title5 As System.Windows.Forms.Label
    Friend WithEvents title3 As System.Windows.Forms.Label
    Friend WithEvents title4 As System.Windows.Forms.Label
    Friend WithEvents title2 As System.Windows.Forms.Label
    Friend WithEvents title1 As System.Windows.Forms.Label
End Class
