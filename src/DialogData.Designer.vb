<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogData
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
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.title0 = New System.Windows.Forms.Label
        Me.title6 = New System.Windows.Forms.Label
        Me.title5 = New System.Windows.Forms.Label
        Me.title3 = New System.Windows.Forms.Label
        Me.title4 = New System.Windows.Forms.Label
        Me.title2 = New System.Windows.Forms.Label
        Me.title1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Labelp1 = New System.Windows.Forms.Label
        Me.Labelp3 = New System.Windows.Forms.Label
        Me.Labelp2 = New System.Windows.Forms.Label
        Me.Labelp5 = New System.Windows.Forms.Label
        Me.Labelp6 = New System.Windows.Forms.Label
        Me.Labelp4 = New System.Windows.Forms.Label
        Me.Labelp7 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.title7 = New System.Windows.Forms.Label
        Me.title13 = New System.Windows.Forms.Label
        Me.title12 = New System.Windows.Forms.Label
        Me.title10 = New System.Windows.Forms.Label
        Me.title11 = New System.Windows.Forms.Label
        Me.title9 = New System.Windows.Forms.Label
        Me.title8 = New System.Windows.Forms.Label
        Me.Labelp9 = New System.Windows.Forms.Label
        Me.Labelp10 = New System.Windows.Forms.Label
        Me.Labelp8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Close"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "ALL"
        '
        'title0
        '
        Me.title0.BackColor = System.Drawing.Color.Thistle
        Me.title0.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title0.Location = New System.Drawing.Point(3, 164)
        Me.title0.Name = "title0"
        Me.title0.Size = New System.Drawing.Size(115, 14)
        Me.title0.Text = "TITLE"
        Me.title0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title6
        '
        Me.title6.BackColor = System.Drawing.Color.Thistle
        Me.title6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title6.Location = New System.Drawing.Point(3, 248)
        Me.title6.Name = "title6"
        Me.title6.Size = New System.Drawing.Size(115, 14)
        Me.title6.Text = "TITLE"
        Me.title6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title5
        '
        Me.title5.BackColor = System.Drawing.Color.Thistle
        Me.title5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title5.Location = New System.Drawing.Point(3, 234)
        Me.title5.Name = "title5"
        Me.title5.Size = New System.Drawing.Size(115, 14)
        Me.title5.Text = "TITLE"
        Me.title5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title3
        '
        Me.title3.BackColor = System.Drawing.Color.Thistle
        Me.title3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title3.Location = New System.Drawing.Point(3, 206)
        Me.title3.Name = "title3"
        Me.title3.Size = New System.Drawing.Size(115, 14)
        Me.title3.Text = "TITLE"
        Me.title3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title4
        '
        Me.title4.BackColor = System.Drawing.Color.Thistle
        Me.title4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title4.Location = New System.Drawing.Point(3, 220)
        Me.title4.Name = "title4"
        Me.title4.Size = New System.Drawing.Size(115, 14)
        Me.title4.Text = "TITLE"
        Me.title4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title2
        '
        Me.title2.BackColor = System.Drawing.Color.Thistle
        Me.title2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title2.Location = New System.Drawing.Point(3, 192)
        Me.title2.Name = "title2"
        Me.title2.Size = New System.Drawing.Size(115, 14)
        Me.title2.Text = "TITLE"
        Me.title2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title1
        '
        Me.title1.BackColor = System.Drawing.Color.Thistle
        Me.title1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title1.Location = New System.Drawing.Point(3, 178)
        Me.title1.Name = "title1"
        Me.title1.Size = New System.Drawing.Size(115, 14)
        Me.title1.Text = "TITLE"
        Me.title1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(41, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 14)
        Me.Label1.Text = "TITLE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(41, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(179, 14)
        Me.Label7.Text = "TITLE"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(41, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(179, 14)
        Me.Label6.Text = "TITLE"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(41, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(179, 14)
        Me.Label4.Text = "TITLE"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(41, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(179, 14)
        Me.Label5.Text = "TITLE"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(41, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(179, 14)
        Me.Label3.Text = "TITLE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(41, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(179, 14)
        Me.Label2.Text = "TITLE"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp1
        '
        Me.Labelp1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Labelp1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp1.Location = New System.Drawing.Point(17, 19)
        Me.Labelp1.Name = "Labelp1"
        Me.Labelp1.Size = New System.Drawing.Size(22, 14)
        Me.Labelp1.Text = "0"
        Me.Labelp1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp3
        '
        Me.Labelp3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Labelp3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp3.Location = New System.Drawing.Point(17, 47)
        Me.Labelp3.Name = "Labelp3"
        Me.Labelp3.Size = New System.Drawing.Size(22, 14)
        Me.Labelp3.Text = "0"
        Me.Labelp3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp2
        '
        Me.Labelp2.BackColor = System.Drawing.Color.Gainsboro
        Me.Labelp2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp2.Location = New System.Drawing.Point(17, 33)
        Me.Labelp2.Name = "Labelp2"
        Me.Labelp2.Size = New System.Drawing.Size(22, 14)
        Me.Labelp2.Text = "0"
        Me.Labelp2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp5
        '
        Me.Labelp5.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Labelp5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp5.Location = New System.Drawing.Point(17, 75)
        Me.Labelp5.Name = "Labelp5"
        Me.Labelp5.Size = New System.Drawing.Size(22, 14)
        Me.Labelp5.Text = "0"
        Me.Labelp5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp6
        '
        Me.Labelp6.BackColor = System.Drawing.Color.Gainsboro
        Me.Labelp6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp6.Location = New System.Drawing.Point(17, 89)
        Me.Labelp6.Name = "Labelp6"
        Me.Labelp6.Size = New System.Drawing.Size(22, 14)
        Me.Labelp6.Text = "0"
        Me.Labelp6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp4
        '
        Me.Labelp4.BackColor = System.Drawing.Color.Gainsboro
        Me.Labelp4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp4.Location = New System.Drawing.Point(17, 61)
        Me.Labelp4.Name = "Labelp4"
        Me.Labelp4.Size = New System.Drawing.Size(22, 14)
        Me.Labelp4.Text = "0"
        Me.Labelp4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp7
        '
        Me.Labelp7.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Labelp7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp7.Location = New System.Drawing.Point(17, 103)
        Me.Labelp7.Name = "Labelp7"
        Me.Labelp7.Size = New System.Drawing.Size(22, 14)
        Me.Labelp7.Text = "0"
        Me.Labelp7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label15.Location = New System.Drawing.Point(11, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 14)
        Me.Label15.Text = "Page"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label16.Location = New System.Drawing.Point(108, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 14)
        Me.Label16.Text = "機種"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title7
        '
        Me.title7.BackColor = System.Drawing.Color.Thistle
        Me.title7.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title7.Location = New System.Drawing.Point(122, 164)
        Me.title7.Name = "title7"
        Me.title7.Size = New System.Drawing.Size(115, 14)
        Me.title7.Text = "TITLE"
        Me.title7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title13
        '
        Me.title13.BackColor = System.Drawing.Color.Thistle
        Me.title13.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title13.Location = New System.Drawing.Point(122, 248)
        Me.title13.Name = "title13"
        Me.title13.Size = New System.Drawing.Size(115, 14)
        Me.title13.Text = "TITLE"
        Me.title13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title12
        '
        Me.title12.BackColor = System.Drawing.Color.Thistle
        Me.title12.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title12.Location = New System.Drawing.Point(122, 234)
        Me.title12.Name = "title12"
        Me.title12.Size = New System.Drawing.Size(115, 14)
        Me.title12.Text = "TITLE"
        Me.title12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title10
        '
        Me.title10.BackColor = System.Drawing.Color.Thistle
        Me.title10.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title10.Location = New System.Drawing.Point(122, 206)
        Me.title10.Name = "title10"
        Me.title10.Size = New System.Drawing.Size(115, 14)
        Me.title10.Text = "TITLE"
        Me.title10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title11
        '
        Me.title11.BackColor = System.Drawing.Color.Thistle
        Me.title11.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title11.Location = New System.Drawing.Point(122, 220)
        Me.title11.Name = "title11"
        Me.title11.Size = New System.Drawing.Size(115, 14)
        Me.title11.Text = "TITLE"
        Me.title11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title9
        '
        Me.title9.BackColor = System.Drawing.Color.Thistle
        Me.title9.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title9.Location = New System.Drawing.Point(122, 192)
        Me.title9.Name = "title9"
        Me.title9.Size = New System.Drawing.Size(115, 14)
        Me.title9.Text = "TITLE"
        Me.title9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'title8
        '
        Me.title8.BackColor = System.Drawing.Color.Thistle
        Me.title8.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.title8.Location = New System.Drawing.Point(122, 178)
        Me.title8.Name = "title8"
        Me.title8.Size = New System.Drawing.Size(115, 14)
        Me.title8.Text = "TITLE"
        Me.title8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp9
        '
        Me.Labelp9.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Labelp9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp9.Location = New System.Drawing.Point(17, 131)
        Me.Labelp9.Name = "Labelp9"
        Me.Labelp9.Size = New System.Drawing.Size(22, 14)
        Me.Labelp9.Text = "0"
        Me.Labelp9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp10
        '
        Me.Labelp10.BackColor = System.Drawing.Color.Gainsboro
        Me.Labelp10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp10.Location = New System.Drawing.Point(17, 145)
        Me.Labelp10.Name = "Labelp10"
        Me.Labelp10.Size = New System.Drawing.Size(22, 14)
        Me.Labelp10.Text = "0"
        Me.Labelp10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelp8
        '
        Me.Labelp8.BackColor = System.Drawing.Color.Gainsboro
        Me.Labelp8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelp8.Location = New System.Drawing.Point(17, 117)
        Me.Labelp8.Name = "Labelp8"
        Me.Labelp8.Size = New System.Drawing.Size(22, 14)
        Me.Labelp8.Text = "0"
        Me.Labelp8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(41, 145)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(179, 14)
        Me.Label10.Text = "TITLE"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(41, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(179, 14)
        Me.Label8.Text = "TITLE"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(41, 131)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(179, 14)
        Me.Label9.Text = "TITLE"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DialogData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Labelp9)
        Me.Controls.Add(Me.Labelp10)
        Me.Controls.Add(Me.Labelp8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.title7)
        Me.Controls.Add(Me.title13)
        Me.Controls.Add(Me.title12)
        Me.Controls.Add(Me.title10)
        Me.Controls.Add(Me.title11)
        Me.Controls.Add(Me.title9)
        Me.Controls.Add(Me.title8)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Labelp7)
        Me.Controls.Add(Me.Labelp5)
        Me.Controls.Add(Me.Labelp6)
        Me.Controls.Add(Me.Labelp4)
        Me.Controls.Add(Me.Labelp2)
        Me.Controls.Add(Me.Labelp3)
        Me.Controls.Add(Me.Labelp1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.title0)
        Me.Controls.Add(Me.title6)
        Me.Controls.Add(Me.title5)
        Me.Controls.Add(Me.title3)
        Me.Controls.Add(Me.title4)
        Me.Controls.Add(Me.title2)
        Me.Controls.Add(Me.title1)
        Me.Menu = Me.mainMenu1
        Me.Name = "DialogData"
        Me.Text = "機種設定"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents title0 As System.Windows.Forms.Label
    Friend WithEvents title6 As System.Windows.Forms.Label
    Friend WithEvents title5 As System.Windows.Forms.Label
    Friend WithEvents title3 As System.Windows.Forms.Label
    Friend WithEvents title4 As System.Windows.Forms.Label
    Friend WithEvents title2 As System.Windows.Forms.Label
    Friend WithEvents title1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Labelp1 As System.Windows.Forms.Label
    Friend WithEvents Labelp3 As System.Windows.Forms.Label
    Friend WithEvents Labelp2 As System.Windows.Forms.Label
    Friend WithEvents Labelp5 As System.Windows.Forms.Label
    Friend WithEvents Labelp6 As System.Windows.Forms.Label
    Friend WithEvents Labelp4 As System.Windows.Forms.Label
    Friend WithEvents Labelp7 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents title7 As System.Windows.Forms.Label
    Friend WithEvents title13 As System.Windows.Forms.Label
    Friend WithEvents title12 As System.Windows.Forms.Label
    Friend WithEvents title10 As System.Windows.Forms.Label
    Friend WithEvents title11 As System.Windows.Forms.Label
    Friend WithEvents title9 As System.Windows.Forms.Label
    Friend WithEvents title8 As System.Windows.Forms.Label
    Friend WithEvents Labelp9 As System.Windows.Forms.Label
    Friend WithEvents Labelp10 As System.Windows.Forms.Label
    Friend WithEvents Labelp8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
