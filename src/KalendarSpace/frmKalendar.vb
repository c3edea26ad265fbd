' Declares the designer half of a partial Windows Forms class: its menu items, two timers, a
' BackgroundWorker, group boxes of text and picture boxes, a flow layout panel and a Next button.
' Dispose releases the designer's component container before the base form's cleanup. Private
' fields hold state for the rest of the class, including a bitmap, a date, a counter, a text
' buffer and a typed dataset row. Three native Win32 functions are declared for direct calls to
' the graphics and window APIs.
Option Explicit On
Imports System.Runtime.InteropServices
Imports Microsoft.Win32


Namespace KalendarSpace
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKalendar
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring controls WithEvents lets handlers attach to their events through Handles clauses,
    ''' and rebinds those handlers if a field is assigned a new control.
    ''' </summary>
    Friend WithEvents timShut As System.Windows.Forms.Timer
	Friend WithEvents smiTyden As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiDnesek As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiDalsi As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiZpatky As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents tss11 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents smiTisk As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents tss12 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents smiKonec As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiNastaveni As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiEditace As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiUpominky As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiSluzby As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents tss31 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents smiLaunch As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiNapoveda As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiShortcuts As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiAbout As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents msMain As System.Windows.Forms.MenuStrip
	Friend WithEvents smiSave As System.Windows.Forms.ToolStripMenuItem
	'BackgroundWorker pro SynchManager a možná i jiné BackgroundTasky
	Friend WithEvents threadSynch As System.ComponentModel.BackgroundWorker
	Friend WithEvents Hledat As System.Windows.Forms.GroupBox
	Friend WithEvents picJmen As System.Windows.Forms.PictureBox
	Friend WithEvents lblHledat As System.Windows.Forms.Label
	Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents picNaroz As System.Windows.Forms.PictureBox
	Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents txtDatum As System.Windows.Forms.TextBox
	Friend WithEvents picDatum As System.Windows.Forms.PictureBox
	Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents txtUpon As System.Windows.Forms.TextBox
	Friend WithEvents picUpon As System.Windows.Forms.PictureBox
	Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
	Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents Panel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents timDate As System.Windows.Forms.Timer
	Friend WithEvents smiFind As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents smiColours As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The debugger steps over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The flag is true only on an explicit Dispose call, not from a finalizer, so managed
        ' components such as the timers are released only then.
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not the flag is set, so the form's own resources are
        ' released on both paths.
        MyBase.Dispose(disposing)
    End Sub
#End Region

    Private StartWithWin As Boolean
    Private threadSynchOutput As String
    Private memoryImage As System.Drawing.Bitmap
    Private zjsSMok As Boolean
    Private TimeIs As Integer
    Private datumNew As Date
    ''' <summary>
    ''' Holds one row of the tbPoznamky table from the typed dataset dsDatabaze, or Nothing until it
    ''' is assigned.
    ''' </summary>
    Private rowLastNote As dsDatabaze.tbPoznamkyRow

    ''' <summary>
    ''' Copies a pixel rectangle from one device context to another, and dwRop chooses how source
    ''' and destination pixels combine.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
    ''' <summary>
    ''' Releases mouse capture from whichever window on the current thread holds it.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "User32" ()
    ''' <summary>
    ''' Calls the ANSI entry point, which waits for the target window procedure to finish; lParam is
    ''' ByRef, so the native side receives a pointer to the integer.
    ''' </summary>
    Private Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
End Class
End Namespace
