' Declares the application's main Windows Forms form for the Windows CE core library coredll,
' along with its designer-managed menu items, labels and timers. Shared Main starts the message
' loop on the project's default Main instance. The constructor builds the controls, and Dispose
' tears them down. The class also holds a large set of public counters, rate arrays and flags that
' other code reads and writes, plus coredll declarations for IME control, display escapes, device
' contexts and synthetic key events.
#Region " Imports "

Imports System.Windows.Forms
Imports System.Drawing

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'フォームが Windows フォーム デザイナ をサポートするために必要です。
    Public Sub New()
        ' The base Form must be constructed before InitializeComponent adds controls to it.
        MyBase.New()

        'Windows フォーム デザイナ で必要です。
        InitializeComponent()

    End Sub

    Public Shared Sub Main()
        ' My.Forms.Main creates the default instance on first access, and Run blocks until that
        ' form closes, so the process lives exactly as long as this form.
        System.Windows.Forms.Application.Run(My.Forms.Main)
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so the component container is
        ' released only then and not from the finalizer path.
        If disposing Then
            ' The Nothing check keeps Dispose from throwing when the container was never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own resources are released even when
        ' disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のコントロールは Windows フォーム デザイナで必要です
    'Windows フォーム デザイナを使って変更します。  
    'コード エディタを使って変更しないでください。
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ERate As System.Windows.Forms.Label
    Friend WithEvents FRate As System.Windows.Forms.Label
    Friend WithEvents LabelTITLE As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents LabelE As System.Windows.Forms.Label
    Friend WithEvents LabelF As System.Windows.Forms.Label
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents LabelC As System.Windows.Forms.Label
    Friend WithEvents LabelB As System.Windows.Forms.Label
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents K1 As System.Windows.Forms.Label
    Friend WithEvents LabelAUTO As System.Windows.Forms.Label
    Friend WithEvents LabelPSET7 As System.Windows.Forms.Label
    Friend WithEvents LED7_6 As System.Windows.Forms.Label
    Friend WithEvents LED7_5 As System.Windows.Forms.Label
    Friend WithEvents LED7_4 As System.Windows.Forms.Label
    Friend WithEvents LED7_3 As System.Windows.Forms.Label
    Friend WithEvents LED7_2 As System.Windows.Forms.Label
    Friend WithEvents LED7_1 As System.Windows.Forms.Label
    Friend WithEvents LabelMix7Rate As System.Windows.Forms.Label
    Friend WithEvents LabelMix7 As System.Windows.Forms.Label
    Friend WithEvents LabelSTART As System.Windows.Forms.Label
    Friend WithEvents DCOUNT As System.Windows.Forms.Label
    Friend WithEvents DRate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPage As System.Windows.Forms.MenuItem

#End Region

    Private Savetimer As Integer

    '  [‚»‚Ì‘¼ÅV’Ç‰Á]--------------------------------------------------
    Public CursorColor As Color
    ' [Šm—¦—p•Ï”]
    Public PROB(7, 6) As Double
    ''' <summary>
    ''' VB array bounds are upper indexes, so KeyLabel(8) holds nine strings, indexes 0 through 8.
    ''' </summary>
    Public KeyLabel(8) As String

    ''' <summary>
    ''' Each ControlChars.CrLf pair ends one line and leaves an empty one, so the text displays as
    ''' separated blocks.
    ''' </summary>
    Public VersionNo As String = "  BETA2.0 Build011" & ControlChars.CrLf & ControlChars.CrLf & _
                                    "  2009/08/20" & ControlChars.CrLf & "  Produced by veltenor"
    Public Version As String
    ''' <summary>
    ''' Only a bare file name with no folder is stored here.
    ''' </summary>
    Public SaveFile As String = "Kati2.dat"


    ''' <summary>
    ''' TOTAL(10) has 11 slots, indexes 0 to 10, so loops over it must run To 10 inclusive.
    ''' </summary>
    Public TOTAL(10) As Integer
    Public START(10) As Integer
    ''' <summary>
    ''' A (10, 6) bound gives 11 × 7 = 77 counters.
    ''' </summary>
    Public COUNT(10, 6) As Integer
    Public NO_COUNT(10) As Integer
    'Bƒ^[ƒ“—p•Ï”[10Œ…Ý’èx5ŽíŠÝŒËcƒJƒEƒ“ƒg—p]
    Public B_TOTAL(10) As Integer
    ''' <summary>
    ''' B_COUNT(10, 4) gives 11 × 5 = 55 counters, with the same first dimension as B_TOTAL and DAI.
    ''' </summary>
    Public B_COUNT(10, 4) As Integer
    Public DAI(10) As Integer
    'Rate[ŒÂZ”ÒŠÝŒË”õl*6]
    Public MixRate(10, 7) As Double
    ''' <summary>
    ''' KoyakuRate shares the 0 to 10 first index with MixRate but has one fewer column, 0 to 6
    ''' against 0 to 7.
    ''' </summary>
    Public KoyakuRate(10, 6) As Double

    '[ƒpƒ`ƒvƒ‰—p]
    Public PAGE As Integer = 0
    ''' <summary>
    ''' PJMode(7) holds eight Doubles, all starting at 0.
    ''' </summary>
    Public PJMode(7) As Double

    '[ƒŒƒx[ƒeƒBƒ“ƒO—p]
    Private CountStep(8) As Integer

    Private FocusItem As Integer

    'ƒy[ƒWUB—pŽd‚¡‘Ö‚¦ƒ‚[ƒhˆ¶’u
    Public PageChangeMode As Integer


    Private KeyClickState As Boolean = False

    Public interval As Integer = 4100
    ''' <summary>
    ''' autoflg is public so other code can toggle it, while autoRun stays private; both start
    ''' False.
    ''' </summary>
    Public autoflg As Boolean = False
    Private autoRun As Boolean = False

    '[ƒfƒ[ƒ^ƒtƒ@ƒCƒ‹–¼]
    Private DataFileName As String


    '\\--------------------\\
    '\     ƒtƒH[ƒ€“®ì      \\
    '//--------------------//
    Private Const SETPOWERMANAGEMENT As Integer = &H1803 'ExtEscape PowerOff
    ' <<---------------- Lアクション
    Public VideoOffTime As Integer
    ''' <summary>
    ''' VideoSwitch below has no initializer, so it starts False.
    ''' </summary>
    Private VideoOnTime As Integer = 0
    Private VideoSwitch As Boolean
    Private OpenDialog As Boolean = False
    ' Lアクション ----------------->>

    Public MixYaku(7, 6) As Integer
    ''' <summary>
    ''' These Integer arrays start with every element 0 until code sets them.
    ''' </summary>
    Public RateEnable(7) As Integer
    Public MixNoCountEnable(7) As Integer
    Public MixStartMinus(7) As Integer
    Public NoCountEnable(6) As Integer
    Public StartMinus(6) As Integer

    ' <<---------------- Lアクション
    Public SelectData(10) As Integer

    Private GameInputMode As Integer

    Private PreData As Integer

    Private KeyDownFlg As Boolean = False
    Private TempFocus As Integer


    '///// ビデオタイマーカウント回数
    Public VideoTimerCount As Integer
    ' ショートカットキー用
    Private Declare Function ImmGetContext Lib "coredll" (ByVal hWnd As IntPtr) As IntPtr
    ''' <summary>
    ''' Every context obtained through ImmGetContext should be handed back here for the same window
    ''' handle.
    ''' </summary>
    Private Declare Function ImmReleaseContext Lib "coredll" (ByVal hWnd As IntPtr, _
                     ByVal hIMC As IntPtr) As Boolean
    ''' <summary>
    ''' fOpen follows the Win32 BOOL convention, where any nonzero value opens the IME and 0 closes
    ''' it.
    ''' </summary>
    Private Declare Function ImmSetOpenStatus Lib "coredll" (ByVal himc As IntPtr, _
                      ByVal fOpen As Integer) As Integer

    ' For ExtEscape function in API
    Private Declare Function ExtEscape Lib "CoreDll" (ByVal hdc As IntPtr, _
              ByVal nEscape As Integer, _
              ByVal cbInput As Integer, _
              ByVal plszInData() As Byte, _
              ByVal cbOutput As Integer, _
              ByVal lpszOutData As IntPtr) _
              As Integer
    ''' <summary>
    ''' ExtEscape needs a device context taken from GetDC, and ReleaseDC must return it afterwards.
    ''' </summary>
    Private Declare Function GetDC Lib "CoreDll" (ByVal hwnd As IntPtr) As IntPtr
    Private Declare Function ReleaseDC Lib "CoreDll" (ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Integer
    ''' <summary>
    ''' keybd_event is declared as a Sub, so its result is discarded; the Byte flag constants below
    ''' widen to Integer for dwFlags.
    ''' </summary>
    Public Declare Sub keybd_event Lib "coredll.dll" ( _
            ByVal vKey As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    ''' <summary>
    ''' VK_MBUTTON and KEYEVENTF_SILENT share the value &amp;H4, but one belongs in vKey and the
    ''' other in dwFlags, so they must not be swapped.
    ''' </summary>
    Private Const VK_MBUTTON As Byte = &H4
    Private Const KEYEVENTF_SILENT As Byte = &H4
    ''' <summary>
    ''' A key press sent without a matching KEYEVENTF_KEYUP event leaves the key reported as held
    ''' down.
    ''' </summary>
    Private Const KEYEVENTF_KEYUP As Byte = &H2


End Class
