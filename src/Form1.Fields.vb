' Holds the per-instance state of Form1: folder paths, on/off text flags, mail and log settings,
' numeric X/Y positions for many picture slots, six identical groups of QsoWaku settings, and the
' context-menu items with their click handlers. All of it is set by field initializers, which run
' when a Form1 is created and before the constructor's own statements. The constructor then calls
' InitializeComponent and QSLp_ContextMenu_SET in that order. The Dispose override releases the
' designer's components container before handing off to the base form.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    '-------------------------------

    Private MyPath As String = Application.StartupPath
    ''' <summary>
    ''' The path is resolved once, per user, when the form is created, so a later change to the
    ''' environment is not seen by this field.
    ''' </summary>
    Private MyPath_Sagyou As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)      'Vista以降のAppDataパス

    ''' <summary>
    ''' These six paths all start as the same startup folder as MyPath. Each is read separately at
    ''' construction, so changing one later does not affect the others.
    ''' </summary>
    Private Pic1ColorA As String = Application.StartupPath
    Private Pic1PicA As String = Application.StartupPath
    Private Pic2PicA As String = Application.StartupPath
    Private Pic3PicA As String = Application.StartupPath
    Private Pic40PicA As String = Application.StartupPath
    Private Pic42PicA As String = Application.StartupPath


    ''' <summary>
    ''' The flags are strings, not Booleans, so any test against them has to match the text exactly,
    ''' including case. The default for both is "ON".
    ''' </summary>
    Private P2waku As String = "ON"
    Private P3waku As String = "ON"

    ''' <summary>
    ''' Tab1_Page starts at 1, not 0.
    ''' </summary>
    Private Tab1_Page As Integer = 1

    ''' <summary>
    ''' MaxFormL and MaxFormT are plain integers with defaults of 1500 and 1000. Nothing here limits
    ''' or checks them.
    ''' </summary>
    Private MaxFormL As Integer = 1500
    Private MaxFormT As Integer = 1000

    ''' <summary>
    ''' Two fields are declared on one line, and both start as empty strings rather than Nothing.
    ''' String code that reads them before they are assigned therefore sees "" instead of a null
    ''' reference.
    ''' </summary>
    Private Amoji As String = "", Bmoji As String = ""


    ''' <summary>
    ''' QSLpNo starts at 1.
    ''' </summary>
    Private QSLpNo As Integer = 1

    ''' <summary>
    ''' These four text fields all start empty rather than Nothing.
    ''' </summary>
    Private TenpuTXT As String = ""
    Private MailTenpTXT As String = ""
    Private HamlogOnOff As String = ""
    Private HamlogEditON As String = ""
    ''' <summary>
    ''' TimYMD holds a default date as text in year/month/day order with slashes. Code that reads it
    ''' must parse it with a matching format.
    ''' </summary>
    Private TimYMD As String = "2013/01/23"

    ''' <summary>
    ''' Xg and Yg both default to 2.
    ''' </summary>
    Private Xg As Integer = 2
    Private Yg As Integer = 2

    ''' <summary>
    ''' The two tab captions are plain string defaults that can be changed at run time.
    ''' </summary>
    Private TeikeiTabText As String = "Email_1"
    Private FreeTabText As String = "Email_2"

    ''' <summary>
    ''' QsoWakuPo starts at 0. The six groups that follow (suffixes A to F) share one layout: X, Y,
    ''' F and a colour name stored as text. Every group starts with X 10, Y 10, F 2 and "Red", so
    ''' they cannot be told apart until something assigns new values.
    ''' </summary>
    Private QsoWakuPo As Integer = 0
    Private QsoWakuX_A As Integer = 10
    Private QsoWakuY_A As Integer = 10
    Private QsoWakuF_A As Integer = 2
    Private QsoWakuColor_A As String = "Red"

    Private QsoWakuX_B As Integer = 10
    Private QsoWakuY_B As Integer = 10
    Private QsoWakuF_B As Integer = 2
    Private QsoWakuColor_B As String = "Red"

    Private QsoWakuX_C As Integer = 10
    Private QsoWakuY_C As Integer = 10
    Private QsoWakuF_C As Integer = 2
    Private QsoWakuColor_C As String = "Red"

    Private QsoWakuX_D As Integer = 10
    Private QsoWakuY_D As Integer = 10
    Private QsoWakuF_D As Integer = 2
    Private QsoWakuColor_D As String = "Red"

    Private QsoWakuX_E As Integer = 10
    Private QsoWakuY_E As Integer = 10
    Private QsoWakuF_E As Integer = 2
    Private QsoWakuColor_E As String = "Red"

    Private QsoWakuX_F As Integer = 10
    Private QsoWakuY_F As Integer = 10
    Private QsoWakuF_F As Integer = 2
    Private QsoWakuColor_F As String = "Red"


    ''' <summary>
    ''' MailTX_NO holds the text "NO" rather than a Boolean, so comparisons depend on the exact
    ''' spelling.
    ''' </summary>
    Private MailTX_NO As String = "NO"

    ''' <summary>
    ''' Only the first two HamlogQSL slots have defaults ("P" and "Q"). Slots 2 to 4 start empty.
    ''' </summary>
    Private HamlogQSL_0 As String = "P"
    Private HamlogQSL_1 As String = "Q"
    Private HamlogQSL_2 As String = ""
    Private HamlogQSL_3 As String = ""
    Private HamlogQSL_4 As String = ""

    ''' <summary>
    ''' The port numbers are kept as strings: 25 and 587 are the usual SMTP ports, and 110 is the
    ''' usual POP3 port. Any code that opens a connection must convert them to integers first.
    ''' </summary>
    Private SmtpPortNo_0 As String = "25"
    Private SmtpPortNo_1 As String = "587"

    Private Pop3PortNo_0 As String = "110"

    ''' <summary>
    ''' Both DX values start at 0.
    ''' </summary>
    Private DX_Msg As Integer = 0
    Private DX_QTH As Integer = 0



    ''' <summary>
    ''' The four Yobi fields start as empty strings.
    ''' </summary>
    Private Yobi_1 As String = ""
    Private Yobi_2 As String = ""
    Private Yobi_3 As String = ""
    Private Yobi_4 As String = ""

    ''' <summary>
    ''' Pic1X and Pic1Y start at 0. Every other picture position below starts at THW_QSL instead.
    ''' </summary>
    Private Pic1X As Integer = 0
    Private Pic1Y As Integer = 0

    ''' <summary>
    ''' Every position pair from here down is initialised from THW_QSL. Changing that one value
    ''' moves all of these defaults together, while Pic1 stays at 0. Some pairs sit together (2 with
    ''' 48, 3 with 49, 26 with 51, 28 with 53, 40 with 50, 42 with 52), but they are still separate
    ''' fields that are read and written one by one.
    ''' </summary>
    Private Pic2X As Integer = THW_QSL
    Private Pic2Y As Integer = THW_QSL
    Private Pic48X As Integer = THW_QSL
    Private Pic48Y As Integer = THW_QSL

    Private Pic3X As Integer = THW_QSL
    Private Pic3Y As Integer = THW_QSL
    Private Pic49X As Integer = THW_QSL
    Private Pic49Y As Integer = THW_QSL

    Private Pic4X As Integer = THW_QSL
    Private Pic4Y As Integer = THW_QSL

    Private Pic5X As Integer = THW_QSL
    Private Pic5Y As Integer = THW_QSL

    Private Pic6X As Integer = THW_QSL
    Private Pic6Y As Integer = THW_QSL

    Private Pic10X As Integer = THW_QSL
    Private Pic10Y As Integer = THW_QSL

    Private Pic11X As Integer = THW_QSL
    Private Pic11Y As Integer = THW_QSL

    Private Pic12X As Integer = THW_QSL
    Private Pic12Y As Integer = THW_QSL

    Private Pic13X As Integer = THW_QSL
    Private Pic13Y As Integer = THW_QSL

    Private Pic14X As Integer = THW_QSL
    Private Pic14Y As Integer = THW_QSL

    Private Pic15X As Integer = THW_QSL
    Private Pic15Y As Integer = THW_QSL

    Private Pic16X As Integer = THW_QSL
    Private Pic16Y As Integer = THW_QSL

    Private Pic17X As Integer = THW_QSL
    Private Pic17Y As Integer = THW_QSL

    Private Pic18X As Integer = THW_QSL
    Private Pic18Y As Integer = THW_QSL

    Private Pic19X As Integer = THW_QSL
    Private Pic19Y As Integer = THW_QSL

    Private Pic20X As Integer = THW_QSL
    Private Pic20Y As Integer = THW_QSL

    Private Pic21X As Integer = THW_QSL
    Private Pic21Y As Integer = THW_QSL

    Private Pic22X As Integer = THW_QSL
    Private Pic22Y As Integer = THW_QSL

    Private Pic23X As Integer = THW_QSL
    Private Pic23Y As Integer = THW_QSL

    Private Pic24X As Integer = THW_QSL
    Private Pic24Y As Integer = THW_QSL

    Private Pic25X As Integer = THW_QSL
    Private Pic25Y As Integer = THW_QSL

    Private Pic26X As Integer = THW_QSL
    Private Pic26Y As Integer = THW_QSL
    Private Pic51X As Integer = THW_QSL
    Private Pic51Y As Integer = THW_QSL

    Private Pic27X As Integer = THW_QSL
    Private Pic27Y As Integer = THW_QSL

    Private Pic28X As Integer = THW_QSL
    Private Pic28Y As Integer = THW_QSL
    Private Pic53X As Integer = THW_QSL
    Private Pic53Y As Integer = THW_QSL


    Private Pic29X As Integer = THW_QSL
    Private Pic29Y As Integer = THW_QSL
    Private Pic30X As Integer = THW_QSL
    Private Pic30Y As Integer = THW_QSL
    Private Pic31X As Integer = THW_QSL
    Private Pic31Y As Integer = THW_QSL
    Private Pic32X As Integer = THW_QSL
    Private Pic32Y As Integer = THW_QSL
    Private Pic33X As Integer = THW_QSL
    Private Pic33Y As Integer = THW_QSL
    Private Pic34X As Integer = THW_QSL
    Private Pic34Y As Integer = THW_QSL
    Private Pic35X As Integer = THW_QSL
    Private Pic35Y As Integer = THW_QSL
    Private Pic36X As Integer = THW_QSL
    Private Pic36Y As Integer = THW_QSL
    Private Pic37X As Integer = THW_QSL
    Private Pic37Y As Integer = THW_QSL

    Private Pic38X As Integer = THW_QSL
    Private Pic38Y As Integer = THW_QSL
    Private Pic39X As Integer = THW_QSL
    Private Pic39Y As Integer = THW_QSL

    Private Pic40X As Integer = THW_QSL
    Private Pic40Y As Integer = THW_QSL
    Private Pic50X As Integer = THW_QSL
    Private Pic50Y As Integer = THW_QSL
    Private Pic42X As Integer = THW_QSL
    Private Pic42Y As Integer = THW_QSL
    Private Pic52X As Integer = THW_QSL
    Private Pic52Y As Integer = THW_QSL


    Private Pic47X As Integer = THW_QSL
    Private Pic47Y As Integer = THW_QSL

    Private Pic61X As Integer = THW_QSL
    Private Pic61Y As Integer = THW_QSL
    Private Pic62X As Integer = THW_QSL
    Private Pic62Y As Integer = THW_QSL
    Private Pic63X As Integer = THW_QSL
    Private Pic63Y As Integer = THW_QSL
    Private Pic64X As Integer = THW_QSL
    Private Pic64Y As Integer = THW_QSL
    Private Pic65X As Integer = THW_QSL
    Private Pic65Y As Integer = THW_QSL
    Private Pic66X As Integer = THW_QSL
    Private Pic66Y As Integer = THW_QSL

    '-------------------------------
    Private Pic1a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("TOP_Pic Edit (編集)", _
                                       Nothing, AddressOf Me.Pic1a_Click)

    ''' <summary>
    ''' Each menu item uses the ToolStripMenuItem constructor that takes text, an image (Nothing
    ''' here) and a click handler. The handler is bound to Me, and each form instance builds its own
    ''' item. Nothing here attaches these items to a menu strip.
    ''' </summary>
    Private QSLp_Check As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("QSLp CH / Print (確認 / 印刷)", _
                                       Nothing, AddressOf Me.QSLp_Check_Click)

    ''' <summary>
    ''' The two Copy items differ only in the size written in their label and in their handler. Any
    ''' actual output size comes from the handler, not from this label text.
    ''' </summary>
    Private Copy1A As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Copy (Size 583 x 388)", _
                                       Nothing, AddressOf Me.Copy1A_Click)

    Private CopyHY As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Copy (Size 1024 x 682)", _
                                       Nothing, AddressOf Me.CopyHY_Click)


    ''' <summary>
    ''' The label is a row of dashes, but the item is still clickable, and a click goes to
    ''' Pic2_LainX_Click.
    ''' </summary>
    Private Pic1_LainX As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("--------------------", _
                                       Nothing, AddressOf Me.Pic2_LainX_Click)

    ''' <summary>
    ''' LoadPic1A, PestPic1A and LoadColor1A are separate items with separate handlers, although
    ''' they sit next to each other.
    ''' </summary>
    Private LoadPic1A As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("File  Load (File 貼付)", _
                                       Nothing, AddressOf Me.LoadPic1A_Click)

    Private PestPic1A As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Pest  Load (Pest 貼付)", _
                                       Nothing, AddressOf Me.PestPic1A_Click)


    Private LoadColor1A As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Color  Load (色画像貼付)", _
                                       Nothing, AddressOf Me.LoadColor1A_Click)

    ''' <summary>
    ''' The Pic2 and Pic3 groups each have an Edit item plus a File Load item and a Paste Load item,
    ''' each with its own handler.
    ''' </summary>
    Private Pic2a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Picture2 Edit (編集)", _
                                       Nothing, AddressOf Me.Pic2a_Click)


    Private Pic2_Load As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("File  Load (貼付)", _
                                       Nothing, AddressOf Me.Pic2_Load_Click)

    Private Pic2_Pest As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Paste  Load (貼付)", _
                                       Nothing, AddressOf Me.Pic2_Pest_Click)

    Private Pic3a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Picture3 Edit  (編集) ", _
                                       Nothing, AddressOf Me.Pic3a_Click)

    Private Pic3_Load As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("File  Load (貼付)", _
                                       Nothing, AddressOf Me.Pic3_Load_Click)

    Private Pic3_Pest As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Paste  Load (貼付)", _
                                       Nothing, AddressOf Me.Pic3_Pest_Click)

    '-------------------------------

    Private QSO_ALLa As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== Edit (編集) ==", _
                                       Nothing, AddressOf Me.QSO_ALLa_Click)

    ''' <summary>
    ''' Several items below share the same "Edit" label text with only spacing differences. Only the
    ''' field name and the bound handler tell them apart, so searching by label text will not find a
    ''' single item.
    ''' </summary>
    Private Pic4a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== Edit (編集) ==", _
                                       Nothing, AddressOf Me.Pic4a_Click)

    Private Pic5a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== Edit (編集) ==", _
                                       Nothing, AddressOf Me.Pic5a_Click)

    Private Pic6a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("==  Edit (編集)  ==", _
                                       Nothing, AddressOf Me.Pic6a_Click)

    Private Pic24_25a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("==  Edit (編集)  ==", _
                                       Nothing, AddressOf Me.Pic24_25a_Click)

    Private Pic26_27a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== Edit (編集) ==", _
                                       Nothing, AddressOf Me.Pic26_27A_Click)

    Private Pic28_29a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== Edit (編集) ==", _
                                       Nothing, AddressOf Me.Pic28_29a_Click)

    Private Pic38a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== Edit (編集) ==", _
                                       Nothing, AddressOf Me.Pic38a_Click)

    Private Pic39a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== Edit (編集) ==", _
                                       Nothing, AddressOf Me.Pic39a_Click)

    ''' <summary>
    ''' Pic40 and Pic42 follow the same pattern of an Edit item plus File Load and Paste Load. Their
    ''' labels number them 1 and 2.
    ''' </summary>
    Private Pic40a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== Obi1 Edit  (帯-1 編集 ) ==", _
                                       Nothing, AddressOf Me.Pic40a_Click)

    Private Pic40_Load As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("File  Load (貼付)", _
                                       Nothing, AddressOf Me.Pic40_Load_Click)

    Private Pic40_Pest As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Paste  Load (貼付)", _
                                       Nothing, AddressOf Me.Pic40_Pest_Click)

    Private Pic42a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== Obi2 Edit  (帯-2 編集 ) ==", _
                                       Nothing, AddressOf Me.Pic42a_Click)

    Private Pic42_Load As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("File  Load (貼付)", _
                                       Nothing, AddressOf Me.Pic42_Load_Click)

    Private Pic42_Pest As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("Paste  Load (貼付)", _
                                       Nothing, AddressOf Me.Pic42_Pest_Click)

    ''' <summary>
    ''' Pic47a's label refers to the QSO frame. It is the last item built before the constructor
    ''' runs.
    ''' </summary>
    Private Pic47a As System.Windows.Forms.ToolStripMenuItem = _
                     New System.Windows.Forms.ToolStripMenuItem("== QSO Frame (交信枠) ==", _
                                       Nothing, AddressOf Me.Pic47a_Click)

    Public Sub New()
        InitializeComponent()
        ' This call comes after InitializeComponent, so designer-created controls already exist
        ' when it runs. Every menu-item field above is also constructed by then, because field
        ' initializers run before the constructor's statements.
        QSLp_ContextMenu_SET()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is always disposed, even if disposing the
        ' components container throws.
        Try
            ' The components container is released only on an explicit Dispose (disposing True),
            ' and only when the designer actually created it. On a finalizer call with disposing
            ' False, it is left untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last, whatever happened above, so the form's own window and handles are
            ' always released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
