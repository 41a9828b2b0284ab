' Holds the main window's state as fields. It declares Windows Forms controls in WithEvents
' fields; strings and integers for paths, file names, mail ports and FTP settings; and one Size
' per picture box. It also declares Win32 imports that find another top-level window, pass it a
' data block through SendMessage and bring it to the front, plus a table of THW constants. Those
' constants split into flag values at &H10000 and above, command codes below &H100, and masks, so
' a code and its flags can share one Integer. No field gets a value here, so each starts at its
' type default: Nothing for strings and objects, 0 for Integers, 0 by 0 for Size.
Imports TKMP
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography.X509Certificates
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Net

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing assigns this container here, so it stays Nothing until set. Calling Dispose on it
    ''' while it is still Nothing throws a NullReferenceException, so any disposal code has to test
    ''' it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses. Assigning
    ''' a different object to one of these fields detaches the handlers from the old control and
    ''' attaches them to the new one, so replacing a control at run time keeps its handlers working.
    ''' </summary>
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the window's own thread, so its handler may touch the
    ''' controls directly without Invoke. Tick fires only while Enabled is True, and setting
    ''' Interval to zero or less throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a choice. Any other result
    ''' leaves FileName as it was, so the result must be checked before FileName is read.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Value is a Decimal. Setting it outside Minimum to Maximum throws ArgumentOutOfRangeException
    ''' instead of clamping. Converting it with CInt uses banker's rounding, so 2.5 becomes 2 and
    ''' 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents Conf_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Conf_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents My_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents My_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents My_CheckBox4 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' SelectedIndexChanged fires when the user switches pages and also when code sets
    ''' SelectedIndex or SelectedTab. A handler on it therefore runs during programmatic page
    ''' changes too.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including changes made by code. Loading saved
    ''' settings into a check box therefore runs its handler just as a click would.
    ''' </summary>
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ur_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Only TextBoxRig5 to TextBoxRig10 have a matching TextBoxRig5A to TextBoxRig10A; TextBoxRig1
    ''' to TextBoxRig4 have none. A loop over all ten rig boxes cannot assume an A box exists for
    ''' every index.
    ''' </summary>
    Friend WithEvents TextBoxRig1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig3 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig4 As System.Windows.Forms.TextBox
    Friend WithEvents My_Button1 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents My_Button2 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Conf_, My_, Ur_ and ALL_ sets each have TextBox1 to TextBox10 and at least
    ''' NumericUpDown1 and NumericUpDown2, and the My_ set adds NumericUpDown3 and NumericUpDown4.
    ''' The sets line up by number, so a field added to one set has a matching name to copy in the
    ''' others.
    ''' </summary>
    Friend WithEvents Conf_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents My_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Ur_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label69 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the image it held before. Code that
    ''' swaps images repeatedly has to dispose the old one itself or the bitmaps pile up until
    ''' collected.
    ''' </summary>
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Button25 As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen. With the editable
    ''' DropDown style, Text can hold typed text that matches no list entry, so Text and
    ''' SelectedItem can disagree.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox118 As System.Windows.Forms.TextBox
    Friend WithEvents MyT_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents ALL_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents ALL_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ALL_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox127 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox128 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Clicking raises LinkClicked. LinkVisited stays False unless code sets it, so the visited
    ''' colour never appears on its own.
    ''' </summary>
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox47 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox46 As System.Windows.Forms.CheckBox
    Friend WithEvents Rem_CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Rem_CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Rem_CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox65 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox63 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox64 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox62 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox60 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox61 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Jcc_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GL_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox222 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox66 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox65 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox64 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox63 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox62 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox266 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox265 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox264 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox263 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox262 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox261 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Value must stay between Minimum and Maximum, which default to 0 and 100. With those
    ''' defaults, setting 101 or -1 throws ArgumentOutOfRangeException, so a computed percentage
    ''' must be clamped before it is assigned.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox119 As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents TextBox125 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox130 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox47 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig5 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage27 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig6 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage28 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig7 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage29 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig8 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage30 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig9 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage31 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRig10A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRig9A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRig8A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRig7A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRig6A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRig5A As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This is the same kind of timer as Timer1, so both Tick handlers run on the window thread one
    ''' after another and never overlap. A slow handler on either one delays the other and freezes
    ''' the window for as long as it runs.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents My_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents My_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents My_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents My_Button3 As System.Windows.Forms.Button
    Friend WithEvents TabPage33 As System.Windows.Forms.TabPage
    Friend WithEvents Ur_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Button79 As System.Windows.Forms.Button
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox161 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox160 As System.Windows.Forms.TextBox
    Friend WithEvents Rem_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox


    ''' <summary>
    ''' These strings start as Nothing. VB's = operator treats Nothing as equal to an empty string,
    ''' but calling a member such as Length or Trim on a Nothing string throws. String.IsNullOrEmpty
    ''' tests both cases at once.
    ''' </summary>
    Private EndVer As String
    Private EndVerQSLp As String

    Private MyPath_QSL_exe As String
    Private MyPath_exe As String
    Private MyPath_BMP As String
    Private MyPath_ini As String
    Private MyPath_QSLp_ini As String

    Private MyPath_JARL As String

    '背景色のファイル名
    Private FileNameA As String
    Private FileNameB As String
    Private FileNameC As String

    '簡単タブで使っているファイル
    Private QSLpSaveAD As String
    Private QSLpLoadAD As String
    Private QSLpFileName As String


    Private LogText As String
    Private TimYMDHMS As String

    ''' <summary>
    ''' A Graphics object holds an unmanaged drawing surface and implements IDisposable. When this
    ''' field is replaced, the previous object should be disposed first, and it must not be used
    ''' after the image or control it was made from is disposed.
    ''' </summary>
    Private g As System.Drawing.Graphics

    '交信エリア転送項目（A)

    '交信エリア転送項目（B)

    '交信エリア転送項目（C)

    '交信エリア転送項目（D)

    '交信エリア転送項目（E)

    Private HamlogQSL As Integer

    ''' <summary>
    ''' SmtpPortNo is an Integer while SmtpPortNo_2 to SmtpPortNo_4 are Strings. Moving a value
    ''' between them needs CInt or CStr, and CInt throws InvalidCastException on text that is not a
    ''' number, for example an empty box.
    ''' </summary>
    Private SmtpPortNo As Integer
    Private SmtpPortNo_2 As String
    Private SmtpPortNo_3 As String
    Private SmtpPortNo_4 As String

    ''' <summary>
    ''' This group follows the SMTP pattern with one Integer and string partners, but adds a
    ''' Pop3PortNo_1 string that the SMTP group does not have. Code written for one group cannot be
    ''' copied to the other by renaming alone.
    ''' </summary>
    Private Pop3PortNo As Integer
    Private Pop3PortNo_1 As String
    Private Pop3PortNo_2 As String
    Private Pop3PortNo_3 As String
    Private Pop3PortNo_4 As String

    Private E_QSLp_Name As String
    Private F_QSLp_Name As String
    Private Url_QSLp As String

    Private FtpUserName As String
    Private FtpPassword As String
    Private FtpUrl As String
    Private FtpDir As String
    Private FtpFileName As String
    Private UploadFileDir As String
    Private UploadFileName As String
    ''' <summary>
    ''' NetworkCredential keeps the user name and password it was given. Assigning a new string to
    ''' FtpUserName or FtpPassword later does not change this object, so it has to be rebuilt after
    ''' either changes. It is Nothing until first assigned.
    ''' </summary>
    Private ftpCredential As System.Net.NetworkCredential

    ''' <summary>
    ''' The A alias selects the ANSI entry point, so both strings are marshalled as ANSI text.
    ''' FindWindow returns 0 when no top-level window matches. Passing Nothing for the class name
    ''' matches on title alone, and passing Nothing for the title matches on class alone.
    ''' </summary>
    Declare Function FindWindow32 Lib "user32.dll" Alias "FindWindowA" (ByVal cName As String, ByVal wName As String) As Integer
    ''' <summary>
    ''' SendMessage blocks until the target window's procedure returns. Passing the structure ByRef
    ''' gives the receiver its address, which is valid only during the call, so the receiver must
    ''' copy any data it keeps. The meaning of the return value depends on the message sent.
    ''' </summary>
    Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal wnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As COPYDATASTRUCT) As Integer

    ''' <summary>
    ''' Returns nonzero when the window was brought to the front. Windows can refuse a foreground
    ''' change requested by a process that is not active, and then it returns 0 and the target keeps
    ''' its place.
    ''' </summary>
    Declare Function SetForegroundWindow Lib "user32.dll" (ByVal wnd As Integer) As Integer

    ''' <summary>
    ''' The five flags each use one bit: ENTER bit 16, FOCUS bit 17, SAVEBOX_ON bit 18, SAVEBOX_OFF
    ''' bit 19 and APPLIHWND bit 20. None overlaps the command codes, so THW_FOCUS Or THW_NAME gives
    ''' &amp;H2000B, and both parts can be read back out.
    ''' </summary>
    Const THW_ENTER As Integer = &H10000
    ''' <summary>
    ''' Each n mask is &amp;HFFFFFF with one flag bit cleared, so And-ing with it removes just that
    ''' flag. For example, &amp;H3000B And THW_ENTERn gives &amp;H2000B. The masks also zero bits 24
    ''' to 31 of the Integer.
    ''' </summary>
    Const THW_ENTERn As Integer = &HFEFFFF
    Const THW_FOCUS As Integer = &H20000
    Const THW_FOCUSn As Integer = &HFDFFFF
    Const THW_SAVEBOX_ON As Integer = &H40000
    Const THW_SAVEBOX_OFF As Integer = &H80000
    ''' <summary>
    ''' This mask clears bits 18 and 19 together, removing SAVEBOX_ON and SAVEBOX_OFF in one step.
    ''' For example, &amp;H5000C And THW_SAVEBOXn gives &amp;H1000C, leaving ENTER and the code
    ''' &amp;HC in place.
    ''' </summary>
    Const THW_SAVEBOXn As Integer = &HF3FFFF
    Const THW_APPLIHWND As Integer = &H100000
    Const THW_APPLIHWNDn As Integer = &HEFFFFF
    ''' <summary>
    ''' THW_OFF and THW_CALL are both 0. Or-ing THW_OFF into a value changes nothing, and a value of
    ''' 0 reads as the CALL code with no flags set.
    ''' </summary>
    Const THW_OFF As Integer = &H0
    ''' <summary>
    ''' This mask covers bits 16 to 23, which hold every flag. For example, &amp;H20006 And
    ''' THW_COMMANDn gives &amp;H20000, the flag part, and &amp;H20006 And Not THW_COMMANDn gives 6,
    ''' the code part.
    ''' </summary>
    Const THW_COMMANDn As Integer = &HFF0000
    Const THW_CALL As Integer = &H0
    Const THW_PORTABLE As Integer = &H1
    Const THW_DATE As Integer = &H2
    Const THW_TIME As Integer = &H3
    Const THW_HIS As Integer = &H4
    Const THW_MY As Integer = &H5
    Const THW_FREQ As Integer = &H6
    Const THW_MODE As Integer = &H7
    Const THW_CODE As Integer = &H8
    Const THW_GL As Integer = &H9
    Const THW_QSL As Integer = &HA
    Const THW_NAME As Integer = &HB
    Const THW_QTH As Integer = &HC
    Const THW_REMARKS1 As Integer = &HD
    Const THW_REMARKS2 As Integer = &HE
    Const THW_ALL As Integer = &HF
    Const THW_CLEAR As Integer = &H10
    Const THW_DUP As Integer = &H11
    Const THW_SAVE As Integer = &H12
    Const THW_SPOINT As Integer = &H13
    Const THW_TEISEI As Integer = &H14
    Const THW_TEISEIDATAUP As Integer = &H15
    Const THW_PTTONOFF As Integer = &H16
    Const THW_PTTON As Integer = &H17
    Const THW_PTTOFF As Integer = &H18

    ''' <summary>
    ''' Each Get code is its plain code plus &amp;H64 (100). For example, THW_FREQ &amp;H6 pairs
    ''' with THW_Get_FREQ &amp;H6A, which is 106, and THW_ALL &amp;HF pairs with THW_Get_ALL
    ''' &amp;H73.
    ''' </summary>
    Const THW_Get_CALL As Integer = &H64
    Const THW_Get_PORTABLE As Integer = &H65
    Const THW_Get_DATE As Integer = &H66
    Const THW_Get_TIME As Integer = &H67
    Const THW_Get_HIS As Integer = &H68
    Const THW_Get_MY As Integer = &H69
    Const THW_Get_FREQ As Integer = &H6A
    Const THW_Get_MODE As Integer = &H6B
    Const THW_Get_CODE As Integer = &H6C
    Const THW_Get_GL As Integer = &H6D
    Const THW_Get_QSL As Integer = &H6E
    Const THW_Get_NAME As Integer = &H6F
    Const THW_Get_QTH As Integer = &H70
    Const THW_Get_REMARKS1 As Integer = &H71
    Const THW_Get_REMARKS2 As Integer = &H72
    Const THW_Get_ALL As Integer = &H73
    ''' <summary>
    ''' THW_Get_DX sits at &amp;H74, the slot that THW_CLEAR &amp;H10 would map to with the offset
    ''' of 100. CLEAR therefore has no Get partner, and DX has no plain code.
    ''' </summary>
    Const THW_Get_DX As Integer = &H74
    ''' <summary>
    ''' From here on, the names drop the underscore after Get, so a search for Get_ misses them. The
    ''' offset of 100 still holds: THW_DUP &amp;H11 pairs with &amp;H75, and THW_PTTOFF &amp;H18
    ''' pairs with &amp;H7C.
    ''' </summary>
    Const THW_GetDUP As Integer = &H75
    Const THW_GetSAVE As Integer = &H76
    Const THW_GetSPOINT As Integer = &H77
    Const THW_GetTEISEI As Integer = &H78
    Const THW_GetTEISEIDATAUP As Integer = &H79
    Const THW_GetPTTONOFF As Integer = &H7A
    Const THW_GetPTTON As Integer = &H7B
    Const THW_GetPTTOFF As Integer = &H7C

    ''' <summary>
    ''' Size is a structure, so each field holds its own copy and starts at 0 by 0. Changing one of
    ''' these fields never resizes a PictureBox until the value is assigned to that control's Size.
    ''' </summary>
    Private PictureBox1_NewSize As Size
    Private PictureBox48_NewSize As Size
    Private PictureBox49_NewSize As Size
    Private PictureBox50_NewSize As Size
    Private PictureBox52_NewSize As Size

    Private PictureBox4_NewSize As Size
    Private PictureBox5_NewSize As Size
    Private PictureBox32_NewSize As Size
    Private PictureBox6_NewSize As Size
    Private PictureBox10_NewSize As Size
    Private PictureBox12_NewSize As Size
    Private PictureBox14_NewSize As Size
    Private PictureBox16_NewSize As Size
    Private PictureBox20_NewSize As Size
    Private PictureBox22_NewSize As Size
    Private PictureBox24_NewSize As Size
    Private PictureBox26_NewSize As Size
    Private PictureBox51_NewSize As Size
    Private PictureBox28_NewSize As Size
    Private PictureBox53_NewSize As Size
    Private PictureBox30_NewSize As Size
    Private PictureBox34_NewSize As Size
    Private PictureBox36_NewSize As Size
    Private PictureBox38_NewSize As Size
    Private PictureBox39_NewSize As Size
    Private PictureBox47_NewSize As Size


End Class
