' Declares the state of the main window: WinForms controls, string fields and arrays that hold
' remembered settings, and a Declare for the GDI function CreateCompatibleBitmap. The controls
' include two status strips, a two-page tab control, four text boxes named for upper and lower X
' and Y, a menu with ten numbered items, plot-style menu entries and play and stop buttons. All
' settings fields start as Nothing and must be assigned before use. Option Explicit On makes the
' compiler reject any variable that is used without a declaration.
Option Explicit On
Imports System.Math
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.DirectX.DirectSound

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any handler written with a Handles clause is rewired
    ''' automatically whenever one of them is reassigned. If a field is set to Nothing, its handlers
    ''' stop firing.
    ''' </summary>
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_LowY As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_UpY As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_LowX As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_UpX As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ShowDialog returns a DialogResult, and FileName is only meaningful when that result is OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TS_APanel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TS_BPanel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents Mnu_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Recent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Exit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The ten numbered menu items are separate fields rather than an array, so any code that picks
    ''' one by index has to map each index to its field explicitly.
    ''' </summary>
    Friend WithEvents Mnu_I0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_I1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_I2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_I3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_I4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_I5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_I6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_I7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_I8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_I9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_SetScale As System.Windows.Forms.Button
    ''' <summary>
    ''' A ToolStripSplitButton raises ButtonClick for its main face and shows its drop-down items
    ''' separately, so clicks on the face and on the items reach different handlers.
    ''' </summary>
    Friend WithEvents TB_Props As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents PlotTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PointToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AreaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineThicknessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LT1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LT2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LT4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LT8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarkerSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MS4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MS12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MS16ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Stop As System.Windows.Forms.Button
    Friend WithEvents Btn_Play As System.Windows.Forms.Button
    Friend WithEvents AnnotationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_TopOfList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_BottomOfList As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is a second StatusStrip, separate from StatusBar1, so text set on QStatsLabel does not
    ''' replace the panels of the other strip.
    ''' </summary>
    Friend WithEvents StatsStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents QStatsLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Mnu_SaveImage As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Setting Value outside the range from Minimum to Maximum throws ArgumentOutOfRangeException,
    ''' so any progress figure must be clamped or scaled before it is assigned.
    ''' </summary>
    Friend WithEvents TS_OpenProgress As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_MainChart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Hist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_FFT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Wave2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Results As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

    '-----General-Setup-Variables------

    'varables for main Main chart's original dataset
    Private starr(,) As String   'String array used to store header info
    ''' <summary>
    ''' These two-dimensional arrays are declared without bounds, so they stay Nothing until they
    ''' are ReDim'd or assigned. Indexing them before that throws NullReferenceException.
    ''' </summary>
    Private starr4(,) As String
    Private starr5(,) As String

    '----Variables for manipulating the data-----

    'Variables for default values
    Private LastSaveFormat As String 'Var to store last used save format
    ''' <summary>
    ''' LastSaveFold and LastOpenFold are separate fields, so save and open locations can be
    ''' remembered independently of each other and of LastDir.
    ''' </summary>
    Private LastSaveFold As String
    Private LastOpenFold As String
    Private LastDir As String 'Var to store last used open/save folder
    Private LastFile As String
    ''' <summary>
    ''' These default-value strings start as Nothing, so any code that reads them before they are
    ''' loaded must handle Nothing instead of assuming a value.
    ''' </summary>
    Private DeDelm As String
    Private DeSkip As String
    Private DeXcol As String
    Private DeYcol As String
    Private DeXLab As String
    Private DeYLab As String
    Private DeLastEqn As String
    ''' <summary>
    ''' Because these arrays are Shared, only one copy exists for every Form1 instance, and other
    ''' classes can reach them as Form1.DeSet0 without holding a form reference. Each one is Nothing
    ''' until it is assigned.
    ''' </summary>
    Public Shared DeSet0(), DeSet1(), DeSet2(), DeSet3(), DeSet4() As String 'Save settings for controls shared to set in frmProp
    ''' <summary>
    ''' These arrays are instance fields, unlike DeSet0 to DeSet4, so their contents belong to one
    ''' form object and are lost when that form is disposed.
    ''' </summary>
    Private DeLastSetMain() As String 'Store Last used Frm_Get and FrmLogReps
    Private DeLastSet2() As String
    ''' <summary>
    ''' Like DeLastSetMain, this array is unbounded and Nothing until it is assigned, so reading an
    ''' element first throws.
    ''' </summary>
    Private DeLastFFT() As String
    Private DeLastHist() As String
    ''' <summary>
    ''' Holds the last used settings in the same way as the arrays above it, and has the same
    ''' Nothing-until-assigned rule.
    ''' </summary>
    Private DeLastResult() As String

    'Variables used for Defaults


    '------------General-Form-Forms-------
    ''' <summary>
    ''' A handle returned by CreateCompatibleBitmap stays allocated until DeleteObject is called on
    ''' it. Each handle not released uses up one of the process's limited GDI objects.
    ''' </summary>
    Private Declare Function CreateCompatibleBitmap Lib "gdi32" (ByVal hdc As IntPtr, ByVal nWidth As Integer, ByVal nHeight As Integer) As IntPtr

End Class
