<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogTimer
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.LabelTime = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LabelOFF = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LabelON = New System.Windows.Forms.Label
        Me.LabelBL30 = New System.Windows.Forms.Label
        Me.LabelBL60 = New System.Windows.Forms.Label
        Me.LabelBL120 = New System.Windows.Forms.Label
        Me.LabelBLON = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "SET"
        '
        'LabelTime
        '
        Me.LabelTime.BackColor = System.Drawing.Color.Black
        Me.LabelTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelTime.ForeColor = System.Drawing.Color.White
        Me.LabelTime.Location = New System.Drawing.Point(130, 110)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(50, 20)
        Me.LabelTime.Text = "999"
        Me.LabelTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(12, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 23)
        Me.Label2.Text = "自動カウント"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(12, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 20)
        Me.Label4.Text = "カウント間隔"
        '
        'LabelOFF
        '
        Me.LabelOFF.BackColor = System.Drawing.Color.LightGray
        Me.LabelOFF.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelOFF.ForeColor = System.Drawing.Color.Gray
        Me.LabelOFF.Location = New System.Drawing.Point(162, 70)
        Me.LabelOFF.Name = "LabelOFF"
        Me.LabelOFF.Size = New System.Drawing.Size(42, 20)
        Me.LabelOFF.Text = "OFF"
        Me.LabelOFF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(8, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 21)
        Me.Label6.Text = "バックライト(秒)"
        '
        'LabelON
        '
        Me.LabelON.BackColor = System.Drawing.Color.LightGray
        Me.LabelON.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.LabelON.ForeColor = System.Drawing.Color.Gray
        Me.LabelON.Location = New System.Drawing.Point(112, 70)
        Me.LabelON.Name = "LabelON"
        Me.LabelON.Size = New System.Drawing.Size(42, 20)
        Me.LabelON.Text = "ON"
        Me.LabelON.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelBL30
        '
        Me.LabelBL30.BackColor = System.Drawing.Color.LightGray
        Me.LabelBL30.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelBL30.ForeColor = System.Drawing.Color.Gray
        Me.LabelBL30.Location = New System.Drawing.Point(100, 150)
        Me.LabelBL30.Name = "LabelBL30"
        Me.LabelBL30.Size = New System.Drawing.Size(24, 20)
        Me.LabelBL30.Text = "30"
        Me.LabelBL30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelBL60
        '
        Me.LabelBL60.BackColor = System.Drawing.Color.LightGray
        Me.LabelBL60.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelBL60.ForeColor = System.Drawing.Color.Gray
        Me.LabelBL60.Location = New System.Drawing.Point(132, 150)
        Me.LabelBL60.Name = "LabelBL60"
        Me.LabelBL60.Size = New System.Drawing.Size(24, 20)
        Me.LabelBL60.Text = "60"
        Me.LabelBL60.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelBL120
        '
        Me.LabelBL120.BackColor = System.Drawing.Color.LightGray
        Me.LabelBL120.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelBL120.ForeColor = System.Drawing.Color.Gray
        Me.LabelBL120.Location = New System.Drawing.Point(160, 150)
        Me.LabelBL120.Name = "LabelBL120"
        Me.LabelBL120.Size = New System.Drawing.Size(28, 20)
        Me.LabelBL120.Text = "120"
        Me.LabelBL120.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelBLON
        '
        Me.LabelBLON.BackColor = System.Drawing.Color.LightGray
        Me.LabelBLON.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelBLON.ForeColor = System.Drawing.Color.Gray
        Me.LabelBLON.Location = New System.Drawing.Point(192, 150)
        Me.LabelBLON.Name = "LabelBLON"
        Me.LabelBLON.Size = New System.Drawing.Size(42, 20)
        Me.LabelBLON.Text = "常時"
        Me.LabelBLON.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(32, 203)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(191, 21)
        Me.Label11.Text = "自動カウント中はサスペンドしません"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(103, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 20)
        Me.Label1.Text = "＜"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(202, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 20)
        Me.Label3.Text = "＞"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(184, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 20)
        Me.Label5.Text = "秒"
        '
        'DialogTimer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LabelBLON)
        Me.Controls.Add(Me.LabelBL120)
        Me.Controls.Add(Me.LabelBL60)
        Me.Controls.Add(Me.LabelBL30)
        Me.Controls.Add(Me.LabelON)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LabelOFF)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelTime)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "DialogTimer"
        Me.Text = "AUTO"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelOFF As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelON As System.Windows.Forms.Label
    Friend WithEvents LabelBL30 As System.Windows.Forms.Label
    Friend WithEvents LabelBL60 As System.Windows.Forms.Label
    Friend WithEvents LabelBL120 As System.Windows.Forms.Label
    Friend WithEvents LabelBLON As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
