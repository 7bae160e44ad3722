<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModeView
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドして コンポーネント一覧をクリーンアップします。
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

    'メモ: 修正するには、Windows フォーム デザイナを使用してください。  
    'コード エディタを使って修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.Lab10 = New System.Windows.Forms.Label()
        Me.Lab20 = New System.Windows.Forms.Label()
        Me.Lab30 = New System.Windows.Forms.Label()
        Me.Lab40 = New System.Windows.Forms.Label()
        Me.Lab41 = New System.Windows.Forms.Label()
        Me.Lab31 = New System.Windows.Forms.Label()
        Me.Lab21 = New System.Windows.Forms.Label()
        Me.Lab11 = New System.Windows.Forms.Label()
        Me.Lab42 = New System.Windows.Forms.Label()
        Me.Lab32 = New System.Windows.Forms.Label()
        Me.Lab22 = New System.Windows.Forms.Label()
        Me.Lab12 = New System.Windows.Forms.Label()
        Me.Lab43 = New System.Windows.Forms.Label()
        Me.Lab33 = New System.Windows.Forms.Label()
        Me.Lab23 = New System.Windows.Forms.Label()
        Me.Lab13 = New System.Windows.Forms.Label()
        Me.Lab44 = New System.Windows.Forms.Label()
        Me.Lab34 = New System.Windows.Forms.Label()
        Me.Lab24 = New System.Windows.Forms.Label()
        Me.Lab14 = New System.Windows.Forms.Label()
        Me.Lab45 = New System.Windows.Forms.Label()
        Me.Lab35 = New System.Windows.Forms.Label()
        Me.Lab25 = New System.Windows.Forms.Label()
        Me.Lab15 = New System.Windows.Forms.Label()
        Me.Lab46 = New System.Windows.Forms.Label()
        Me.Lab36 = New System.Windows.Forms.Label()
        Me.Lab26 = New System.Windows.Forms.Label()
        Me.Lab16 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.title = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Lab86 = New System.Windows.Forms.Label()
        Me.Lab76 = New System.Windows.Forms.Label()
        Me.Lab66 = New System.Windows.Forms.Label()
        Me.Lab56 = New System.Windows.Forms.Label()
        Me.Lab85 = New System.Windows.Forms.Label()
        Me.Lab75 = New System.Windows.Forms.Label()
        Me.Lab65 = New System.Windows.Forms.Label()
        Me.Lab55 = New System.Windows.Forms.Label()
        Me.Lab84 = New System.Windows.Forms.Label()
        Me.Lab74 = New System.Windows.Forms.Label()
        Me.Lab64 = New System.Windows.Forms.Label()
        Me.Lab54 = New System.Windows.Forms.Label()
        Me.Lab83 = New System.Windows.Forms.Label()
        Me.Lab73 = New System.Windows.Forms.Label()
        Me.Lab63 = New System.Windows.Forms.Label()
        Me.Lab53 = New System.Windows.Forms.Label()
        Me.Lab82 = New System.Windows.Forms.Label()
        Me.Lab72 = New System.Windows.Forms.Label()
        Me.Lab62 = New System.Windows.Forms.Label()
        Me.Lab52 = New System.Windows.Forms.Label()
        Me.Lab81 = New System.Windows.Forms.Label()
        Me.Lab71 = New System.Windows.Forms.Label()
        Me.Lab61 = New System.Windows.Forms.Label()
        Me.Lab51 = New System.Windows.Forms.Label()
        Me.Lab80 = New System.Windows.Forms.Label()
        Me.Lab70 = New System.Windows.Forms.Label()
        Me.Lab60 = New System.Windows.Forms.Label()
        Me.Lab50 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.mode = New System.Windows.Forms.Label()
        Me.updown = New System.Windows.Forms.Label()
        Me.leftLabel = New System.Windows.Forms.Label()
        Me.rightLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Close"
        '
        'Lab10
        '
        Me.Lab10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab10.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lab10.Location = New System.Drawing.Point(34, 38)
        Me.Lab10.Name = "Lab10"
        Me.Lab10.Size = New System.Drawing.Size(50, 15)
        Me.Lab10.Text = "999.99"
        '
        'Lab20
        '
        Me.Lab20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab20.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lab20.Location = New System.Drawing.Point(84, 38)
        Me.Lab20.Name = "Lab20"
        Me.Lab20.Size = New System.Drawing.Size(50, 15)
        Me.Lab20.Text = "999.99"
        '
        'Lab30
        '
        Me.Lab30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab30.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lab30.Location = New System.Drawing.Point(134, 38)
        Me.Lab30.Name = "Lab30"
        Me.Lab30.Size = New System.Drawing.Size(50, 15)
        Me.Lab30.Text = "999.99"
        '
        'Lab40
        '
        Me.Lab40.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab40.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lab40.Location = New System.Drawing.Point(184, 38)
        Me.Lab40.Name = "Lab40"
        Me.Lab40.Size = New System.Drawing.Size(50, 15)
        Me.Lab40.Text = "999.99"
        '
        'Lab41
        '
        Me.Lab41.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab41.Location = New System.Drawing.Point(184, 53)
        Me.Lab41.Name = "Lab41"
        Me.Lab41.Size = New System.Drawing.Size(50, 15)
        Me.Lab41.Text = "999.99"
        '
        'Lab31
        '
        Me.Lab31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab31.Location = New System.Drawing.Point(134, 53)
        Me.Lab31.Name = "Lab31"
        Me.Lab31.Size = New System.Drawing.Size(50, 15)
        Me.Lab31.Text = "999.99"
        '
        'Lab21
        '
        Me.Lab21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab21.Location = New System.Drawing.Point(84, 53)
        Me.Lab21.Name = "Lab21"
        Me.Lab21.Size = New System.Drawing.Size(50, 15)
        Me.Lab21.Text = "999.99"
        '
        'Lab11
        '
        Me.Lab11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab11.Location = New System.Drawing.Point(34, 53)
        Me.Lab11.Name = "Lab11"
        Me.Lab11.Size = New System.Drawing.Size(50, 15)
        Me.Lab11.Text = "999.99"
        '
        'Lab42
        '
        Me.Lab42.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab42.Location = New System.Drawing.Point(184, 68)
        Me.Lab42.Name = "Lab42"
        Me.Lab42.Size = New System.Drawing.Size(50, 15)
        Me.Lab42.Text = "999.99"
        '
        'Lab32
        '
        Me.Lab32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab32.Location = New System.Drawing.Point(134, 68)
        Me.Lab32.Name = "Lab32"
        Me.Lab32.Size = New System.Drawing.Size(50, 15)
        Me.Lab32.Text = "999.99"
        '
        'Lab22
        '
        Me.Lab22.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab22.Location = New System.Drawing.Point(84, 68)
        Me.Lab22.Name = "Lab22"
        Me.Lab22.Size = New System.Drawing.Size(50, 15)
        Me.Lab22.Text = "999.99"
        '
        'Lab12
        '
        Me.Lab12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab12.Location = New System.Drawing.Point(34, 68)
        Me.Lab12.Name = "Lab12"
        Me.Lab12.Size = New System.Drawing.Size(50, 15)
        Me.Lab12.Text = "999.99"
        '
        'Lab43
        '
        Me.Lab43.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab43.Location = New System.Drawing.Point(184, 83)
        Me.Lab43.Name = "Lab43"
        Me.Lab43.Size = New System.Drawing.Size(50, 15)
        Me.Lab43.Text = "999.99"
        '
        'Lab33
        '
        Me.Lab33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab33.Location = New System.Drawing.Point(134, 83)
        Me.Lab33.Name = "Lab33"
        Me.Lab33.Size = New System.Drawing.Size(50, 15)
        Me.Lab33.Text = "999.99"
        '
        'Lab23
        '
        Me.Lab23.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab23.Location = New System.Drawing.Point(84, 83)
        Me.Lab23.Name = "Lab23"
        Me.Lab23.Size = New System.Drawing.Size(50, 15)
        Me.Lab23.Text = "999.99"
        '
        'Lab13
        '
        Me.Lab13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab13.Location = New System.Drawing.Point(34, 83)
        Me.Lab13.Name = "Lab13"
        Me.Lab13.Size = New System.Drawing.Size(50, 15)
        Me.Lab13.Text = "999.99"
        '
        'Lab44
        '
        Me.Lab44.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab44.Location = New System.Drawing.Point(184, 98)
        Me.Lab44.Name = "Lab44"
        Me.Lab44.Size = New System.Drawing.Size(50, 15)
        Me.Lab44.Text = "999.99"
        '
        'Lab34
        '
        Me.Lab34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab34.Location = New System.Drawing.Point(134, 98)
        Me.Lab34.Name = "Lab34"
        Me.Lab34.Size = New System.Drawing.Size(50, 15)
        Me.Lab34.Text = "999.99"
        '
        'Lab24
        '
        Me.Lab24.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab24.Location = New System.Drawing.Point(84, 98)
        Me.Lab24.Name = "Lab24"
        Me.Lab24.Size = New System.Drawing.Size(50, 15)
        Me.Lab24.Text = "999.99"
        '
        'Lab14
        '
        Me.Lab14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab14.Location = New System.Drawing.Point(34, 98)
        Me.Lab14.Name = "Lab14"
        Me.Lab14.Size = New System.Drawing.Size(50, 15)
        Me.Lab14.Text = "999.99"
        '
        'Lab45
        '
        Me.Lab45.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab45.Location = New System.Drawing.Point(184, 113)
        Me.Lab45.Name = "Lab45"
        Me.Lab45.Size = New System.Drawing.Size(50, 15)
        Me.Lab45.Text = "999.99"
        '
        'Lab35
        '
        Me.Lab35.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab35.Location = New System.Drawing.Point(134, 113)
        Me.Lab35.Name = "Lab35"
        Me.Lab35.Size = New System.Drawing.Size(50, 15)
        Me.Lab35.Text = "999.99"
        '
        'Lab25
        '
        Me.Lab25.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab25.Location = New System.Drawing.Point(84, 113)
        Me.Lab25.Name = "Lab25"
        Me.Lab25.Size = New System.Drawing.Size(50, 15)
        Me.Lab25.Text = "999.99"
        '
        'Lab15
        '
        Me.Lab15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab15.Location = New System.Drawing.Point(34, 113)
        Me.Lab15.Name = "Lab15"
        Me.Lab15.Size = New System.Drawing.Size(50, 30)
        Me.Lab15.Text = "999.99"
        '
        'Lab46
        '
        Me.Lab46.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab46.Location = New System.Drawing.Point(184, 128)
        Me.Lab46.Name = "Lab46"
        Me.Lab46.Size = New System.Drawing.Size(50, 15)
        Me.Lab46.Text = "999.99"
        '
        'Lab36
        '
        Me.Lab36.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab36.Location = New System.Drawing.Point(134, 128)
        Me.Lab36.Name = "Lab36"
        Me.Lab36.Size = New System.Drawing.Size(50, 15)
        Me.Lab36.Text = "999.99"
        '
        'Lab26
        '
        Me.Lab26.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab26.Location = New System.Drawing.Point(84, 128)
        Me.Lab26.Name = "Lab26"
        Me.Lab26.Size = New System.Drawing.Size(50, 15)
        Me.Lab26.Text = "999.99"
        '
        'Lab16
        '
        Me.Lab16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab16.Location = New System.Drawing.Point(34, 128)
        Me.Lab16.Name = "Lab16"
        Me.Lab16.Size = New System.Drawing.Size(50, 15)
        Me.Lab16.Text = "999.99"
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label65.Location = New System.Drawing.Point(8, 128)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(20, 15)
        Me.Label65.Text = "6:"
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label66.Location = New System.Drawing.Point(8, 113)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(20, 15)
        Me.Label66.Text = "5:"
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label67.Location = New System.Drawing.Point(8, 98)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(20, 15)
        Me.Label67.Text = "4:"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label68.Location = New System.Drawing.Point(8, 83)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(20, 15)
        Me.Label68.Text = "3:"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label69.Location = New System.Drawing.Point(8, 68)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(20, 15)
        Me.Label69.Text = "2:"
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label70.Location = New System.Drawing.Point(8, 53)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(20, 15)
        Me.Label70.Text = "1:"
        '
        'title
        '
        Me.title.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.title.Location = New System.Drawing.Point(60, 2)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(120, 15)
        Me.title.Text = "Title"
        Me.title.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label29.Location = New System.Drawing.Point(8, 237)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(20, 15)
        Me.Label29.Text = "6:"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label30.Location = New System.Drawing.Point(8, 222)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(20, 15)
        Me.Label30.Text = "5:"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label31.Location = New System.Drawing.Point(8, 207)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 15)
        Me.Label31.Text = "4:"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label32.Location = New System.Drawing.Point(8, 192)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(20, 15)
        Me.Label32.Text = "3:"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label33.Location = New System.Drawing.Point(8, 177)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 15)
        Me.Label33.Text = "2:"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label34.Location = New System.Drawing.Point(8, 162)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(20, 15)
        Me.Label34.Text = "1:"
        '
        'Lab86
        '
        Me.Lab86.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab86.Location = New System.Drawing.Point(184, 237)
        Me.Lab86.Name = "Lab86"
        Me.Lab86.Size = New System.Drawing.Size(50, 15)
        Me.Lab86.Text = "999.99"
        '
        'Lab76
        '
        Me.Lab76.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab76.Location = New System.Drawing.Point(134, 237)
        Me.Lab76.Name = "Lab76"
        Me.Lab76.Size = New System.Drawing.Size(50, 15)
        Me.Lab76.Text = "999.99"
        '
        'Lab66
        '
        Me.Lab66.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab66.Location = New System.Drawing.Point(84, 237)
        Me.Lab66.Name = "Lab66"
        Me.Lab66.Size = New System.Drawing.Size(50, 15)
        Me.Lab66.Text = "999.99"
        '
        'Lab56
        '
        Me.Lab56.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab56.Location = New System.Drawing.Point(34, 237)
        Me.Lab56.Name = "Lab56"
        Me.Lab56.Size = New System.Drawing.Size(50, 15)
        Me.Lab56.Text = "999.99"
        '
        'Lab85
        '
        Me.Lab85.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab85.Location = New System.Drawing.Point(184, 222)
        Me.Lab85.Name = "Lab85"
        Me.Lab85.Size = New System.Drawing.Size(50, 15)
        Me.Lab85.Text = "999.99"
        '
        'Lab75
        '
        Me.Lab75.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab75.Location = New System.Drawing.Point(134, 222)
        Me.Lab75.Name = "Lab75"
        Me.Lab75.Size = New System.Drawing.Size(50, 15)
        Me.Lab75.Text = "999.99"
        '
        'Lab65
        '
        Me.Lab65.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab65.Location = New System.Drawing.Point(84, 222)
        Me.Lab65.Name = "Lab65"
        Me.Lab65.Size = New System.Drawing.Size(50, 15)
        Me.Lab65.Text = "999.99"
        '
        'Lab55
        '
        Me.Lab55.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab55.Location = New System.Drawing.Point(34, 222)
        Me.Lab55.Name = "Lab55"
        Me.Lab55.Size = New System.Drawing.Size(50, 15)
        Me.Lab55.Text = "999.99"
        '
        'Lab84
        '
        Me.Lab84.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab84.Location = New System.Drawing.Point(184, 207)
        Me.Lab84.Name = "Lab84"
        Me.Lab84.Size = New System.Drawing.Size(50, 15)
        Me.Lab84.Text = "999.99"
        '
        'Lab74
        '
        Me.Lab74.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab74.Location = New System.Drawing.Point(134, 207)
        Me.Lab74.Name = "Lab74"
        Me.Lab74.Size = New System.Drawing.Size(50, 15)
        Me.Lab74.Text = "999.99"
        '
        'Lab64
        '
        Me.Lab64.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab64.Location = New System.Drawing.Point(84, 207)
        Me.Lab64.Name = "Lab64"
        Me.Lab64.Size = New System.Drawing.Size(50, 15)
        Me.Lab64.Text = "999.99"
        '
        'Lab54
        '
        Me.Lab54.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab54.Location = New System.Drawing.Point(34, 207)
        Me.Lab54.Name = "Lab54"
        Me.Lab54.Size = New System.Drawing.Size(50, 15)
        Me.Lab54.Text = "999.99"
        '
        'Lab83
        '
        Me.Lab83.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab83.Location = New System.Drawing.Point(184, 192)
        Me.Lab83.Name = "Lab83"
        Me.Lab83.Size = New System.Drawing.Size(50, 15)
        Me.Lab83.Text = "999.99"
        '
        'Lab73
        '
        Me.Lab73.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab73.Location = New System.Drawing.Point(134, 192)
        Me.Lab73.Name = "Lab73"
        Me.Lab73.Size = New System.Drawing.Size(50, 15)
        Me.Lab73.Text = "999.99"
        '
        'Lab63
        '
        Me.Lab63.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab63.Location = New System.Drawing.Point(84, 192)
        Me.Lab63.Name = "Lab63"
        Me.Lab63.Size = New System.Drawing.Size(50, 15)
        Me.Lab63.Text = "999.99"
        '
        'Lab53
        '
        Me.Lab53.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab53.Location = New System.Drawing.Point(34, 192)
        Me.Lab53.Name = "Lab53"
        Me.Lab53.Size = New System.Drawing.Size(50, 15)
        Me.Lab53.Text = "999.99"
        '
        'Lab82
        '
        Me.Lab82.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab82.Location = New System.Drawing.Point(184, 177)
        Me.Lab82.Name = "Lab82"
        Me.Lab82.Size = New System.Drawing.Size(50, 15)
        Me.Lab82.Text = "999.99"
        '
        'Lab72
        '
        Me.Lab72.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab72.Location = New System.Drawing.Point(134, 177)
        Me.Lab72.Name = "Lab72"
        Me.Lab72.Size = New System.Drawing.Size(50, 15)
        Me.Lab72.Text = "999.99"
        '
        'Lab62
        '
        Me.Lab62.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab62.Location = New System.Drawing.Point(84, 177)
        Me.Lab62.Name = "Lab62"
        Me.Lab62.Size = New System.Drawing.Size(50, 15)
        Me.Lab62.Text = "999.99"
        '
        'Lab52
        '
        Me.Lab52.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab52.Location = New System.Drawing.Point(34, 177)
        Me.Lab52.Name = "Lab52"
        Me.Lab52.Size = New System.Drawing.Size(50, 15)
        Me.Lab52.Text = "999.99"
        '
        'Lab81
        '
        Me.Lab81.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab81.Location = New System.Drawing.Point(184, 162)
        Me.Lab81.Name = "Lab81"
        Me.Lab81.Size = New System.Drawing.Size(50, 15)
        Me.Lab81.Text = "999.99"
        '
        'Lab71
        '
        Me.Lab71.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab71.Location = New System.Drawing.Point(134, 162)
        Me.Lab71.Name = "Lab71"
        Me.Lab71.Size = New System.Drawing.Size(50, 15)
        Me.Lab71.Text = "999.99"
        '
        'Lab61
        '
        Me.Lab61.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab61.Location = New System.Drawing.Point(84, 162)
        Me.Lab61.Name = "Lab61"
        Me.Lab61.Size = New System.Drawing.Size(50, 15)
        Me.Lab61.Text = "999.99"
        '
        'Lab51
        '
        Me.Lab51.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab51.Location = New System.Drawing.Point(34, 162)
        Me.Lab51.Name = "Lab51"
        Me.Lab51.Size = New System.Drawing.Size(50, 15)
        Me.Lab51.Text = "999.99"
        '
        'Lab80
        '
        Me.Lab80.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab80.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lab80.Location = New System.Drawing.Point(184, 147)
        Me.Lab80.Name = "Lab80"
        Me.Lab80.Size = New System.Drawing.Size(50, 15)
        Me.Lab80.Text = "999.99"
        '
        'Lab70
        '
        Me.Lab70.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab70.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lab70.Location = New System.Drawing.Point(134, 147)
        Me.Lab70.Name = "Lab70"
        Me.Lab70.Size = New System.Drawing.Size(50, 15)
        Me.Lab70.Text = "999.99"
        '
        'Lab60
        '
        Me.Lab60.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab60.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lab60.Location = New System.Drawing.Point(84, 147)
        Me.Lab60.Name = "Lab60"
        Me.Lab60.Size = New System.Drawing.Size(50, 15)
        Me.Lab60.Text = "999.99"
        '
        'Lab50
        '
        Me.Lab50.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Lab50.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lab50.Location = New System.Drawing.Point(34, 147)
        Me.Lab50.Name = "Lab50"
        Me.Lab50.Size = New System.Drawing.Size(50, 15)
        Me.Lab50.Text = "999.99"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(34, 255)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 13)
        Me.Label1.Text = "*表示は分母の数値です (確率= 1/ 数値)"
        '
        'mode
        '
        Me.mode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.mode.ForeColor = System.Drawing.Color.Red
        Me.mode.Location = New System.Drawing.Point(82, 21)
        Me.mode.Name = "mode"
        Me.mode.Size = New System.Drawing.Size(79, 15)
        Me.mode.Text = "【通常時】"
        Me.mode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'updown
        '
        Me.updown.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.updown.ForeColor = System.Drawing.Color.Fuchsia
        Me.updown.Location = New System.Drawing.Point(161, 20)
        Me.updown.Name = "updown"
        Me.updown.Size = New System.Drawing.Size(29, 15)
        Me.updown.Text = "↓"
        Me.updown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'leftLabel
        '
        Me.leftLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.leftLabel.ForeColor = System.Drawing.Color.Fuchsia
        Me.leftLabel.Location = New System.Drawing.Point(25, 2)
        Me.leftLabel.Name = "leftLabel"
        Me.leftLabel.Size = New System.Drawing.Size(29, 15)
        Me.leftLabel.Text = "←"
        Me.leftLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rightLabel
        '
        Me.rightLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.rightLabel.ForeColor = System.Drawing.Color.Fuchsia
        Me.rightLabel.Location = New System.Drawing.Point(186, 2)
        Me.rightLabel.Name = "rightLabel"
        Me.rightLabel.Size = New System.Drawing.Size(29, 15)
        Me.rightLabel.Text = "→"
        Me.rightLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ModeView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.rightLabel)
        Me.Controls.Add(Me.leftLabel)
        Me.Controls.Add(Me.updown)
        Me.Controls.Add(Me.mode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Lab86)
        Me.Controls.Add(Me.Lab76)
        Me.Controls.Add(Me.Lab66)
        Me.Controls.Add(Me.Lab56)
        Me.Controls.Add(Me.Lab85)
        Me.Controls.Add(Me.Lab75)
        Me.Controls.Add(Me.Lab65)
        Me.Controls.Add(Me.Lab55)
        Me.Controls.Add(Me.Lab84)
        Me.Controls.Add(Me.Lab74)
        Me.Controls.Add(Me.Lab64)
        Me.Controls.Add(Me.Lab54)
        Me.Controls.Add(Me.Lab83)
        Me.Controls.Add(Me.Lab73)
        Me.Controls.Add(Me.Lab63)
        Me.Controls.Add(Me.Lab53)
        Me.Controls.Add(Me.Lab82)
        Me.Controls.Add(Me.Lab72)
        Me.Controls.Add(Me.Lab62)
        Me.Controls.Add(Me.Lab52)
        Me.Controls.Add(Me.Lab81)
        Me.Controls.Add(Me.Lab71)
        Me.Controls.Add(Me.Lab61)
        Me.Controls.Add(Me.Lab51)
        Me.Controls.Add(Me.Lab80)
        Me.Controls.Add(Me.Lab70)
        Me.Controls.Add(Me.Lab60)
        Me.Controls.Add(Me.Lab50)
        Me.Controls.Add(Me.title)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Lab46)
        Me.Controls.Add(Me.Lab36)
        Me.Controls.Add(Me.Lab26)
        Me.Controls.Add(Me.Lab16)
        Me.Controls.Add(Me.Lab45)
        Me.Controls.Add(Me.Lab35)
        Me.Controls.Add(Me.Lab25)
        Me.Controls.Add(Me.Lab15)
        Me.Controls.Add(Me.Lab44)
        Me.Controls.Add(Me.Lab34)
        Me.Controls.Add(Me.Lab24)
        Me.Controls.Add(Me.Lab14)
        Me.Controls.Add(Me.Lab43)
        Me.Controls.Add(Me.Lab33)
        Me.Controls.Add(Me.Lab23)
        Me.Controls.Add(Me.Lab13)
        Me.Controls.Add(Me.Lab42)
        Me.Controls.Add(Me.Lab32)
        Me.Controls.Add(Me.Lab22)
        Me.Controls.Add(Me.Lab12)
        Me.Controls.Add(Me.Lab41)
        Me.Controls.Add(Me.Lab31)
        Me.Controls.Add(Me.Lab21)
        Me.Controls.Add(Me.Lab11)
        Me.Controls.Add(Me.Lab40)
        Me.Controls.Add(Me.Lab30)
        Me.Controls.Add(Me.Lab20)
        Me.Controls.Add(Me.Lab10)
        Me.Menu = Me.mainMenu1
        Me.Name = "ModeView"
        Me.Text = "確率表"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Lab10 As System.Windows.Forms.Label
    Friend WithEvents Lab20 As System.Windows.Forms.Label
    Friend WithEvents Lab30 As System.Windows.Forms.Label
    Friend WithEvents Lab40 As System.Windows.Forms.Label
    Friend WithEvents Lab41 As System.Windows.Forms.Label
    Friend WithEvents Lab31 As System.Windows.Forms.Label
    Friend WithEvents Lab21 As System.Windows.Forms.Label
    Friend WithEvents Lab11 As System.Windows.Forms.Label
    Friend WithEvents Lab42 As System.Windows.Forms.Label
    Friend WithEvents Lab32 As System.Windows.Forms.Label
    Friend WithEvents Lab22 As System.Windows.Forms.Label
    Friend WithEvents Lab12 As System.Windows.Forms.Label
    Friend WithEvents Lab43 As System.Windows.Forms.Label
    Friend WithEvents Lab33 As System.Windows.Forms.Label
    Friend WithEvents Lab23 As System.Windows.Forms.Label
    Friend WithEvents Lab13 As System.Windows.Forms.Label
    Friend WithEvents Lab44 As System.Windows.Forms.Label
    Friend WithEvents Lab34 As System.Windows.Forms.Label
    Friend WithEvents Lab24 As System.Windows.Forms.Label
    Friend WithEvents Lab14 As System.Windows.Forms.Label
    Friend WithEvents Lab45 As System.Windows.Forms.Label
    Friend WithEvents Lab35 As System.Windows.Forms.Label
    Friend WithEvents Lab25 As System.Windows.Forms.Label
    Friend WithEvents Lab15 As System.Windows.Forms.Label
    Friend WithEvents Lab46 As System.Windows.Forms.Label
    Friend WithEvents Lab36 As System.Windows.Forms.Label
    Friend WithEvents Lab26 As System.Windows.Forms.Label
    Friend WithEvents Lab16 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Lab86 As System.Windows.Forms.Label
    Friend WithEvents Lab76 As System.Windows.Forms.Label
    Friend WithEvents Lab66 As System.Windows.Forms.Label
    Friend WithEvents Lab56 As System.Windows.Forms.Label
    Friend WithEvents Lab85 As System.Windows.Forms.Label
    Friend WithEvents Lab75 As System.Windows.Forms.Label
    Friend WithEvents Lab65 As System.Windows.Forms.Label
    Friend WithEvents Lab55 As System.Windows.Forms.Label
    Friend WithEvents Lab84 As System.Windows.Forms.Label
    Friend WithEvents Lab74 As System.Windows.Forms.Label
    Friend WithEvents Lab64 As System.Windows.Forms.Label
    Friend WithEvents Lab54 As System.Windows.Forms.Label
    Friend WithEvents Lab83 As System.Windows.Forms.Label
    Friend WithEvents Lab73 As System.Windows.Forms.Label
    Friend WithEvents Lab63 As System.Windows.Forms.Label
    Friend WithEvents Lab53 As System.Windows.Forms.Label
    Friend WithEvents Lab82 As System.Windows.Forms.Label
    Friend WithEvents Lab72 As System.Windows.Forms.Label
    Friend WithEvents Lab62 As System.Windows.Forms.Label
    Friend WithEvents Lab52 As System.Windows.Forms.Label
    Friend WithEvents Lab81 As System.Windows.Forms.Label
    Friend WithEvents Lab71 As System.Windows.Forms.Label
    Friend WithEvents Lab61 As System.Windows.Forms.Label
    Friend WithEvents Lab51 As System.Windows.Forms.Label
    Friend WithEvents Lab80 As System.Windows.Forms.Label
    Friend WithEvents Lab70 As System.Windows.Forms.Label
    Friend WithEvents Lab60 As System.Windows.Forms.Label
    Friend WithEvents Lab50 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mode As System.Windows.Forms.Label
    Friend WithEvents updown As System.Windows.Forms.Label
    Friend WithEvents leftLabel As System.Windows.Forms.Label
    Friend WithEvents rightLabel As System.Windows.Forms.Label
End Class
