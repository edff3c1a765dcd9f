' Declares the controls, fields and native Windows imports for the Pult form, a Windows Forms
' class whose layout the constructor builds through InitializeComponent. Option Compare Text makes
' string comparisons with = and Like case-insensitive throughout the file. The shell import
' returns icon handles that the caller must release with DestroyIcon. Dispose frees the component
' container before the base form disposes.
Option Compare Text
Option Explicit On


Imports System.IO
Imports System.Threading
Imports Microsoft.Win32
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Pult
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents imgKilép As System.Windows.Forms.PictureBox
    Friend WithEvents pbÜnnep As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblNap As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblBrowser As System.Windows.Forms.Label
    Friend WithEvents pb_Vicc As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCD_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCD_Close As System.Windows.Forms.ToolStripMenuItem

#Region "Declarations"
    Private iconIn As Integer
    Private StrInB As String

    ''' <summary>
    ''' These flags go in uFlags of SHGetFileInfo: SHGFI_ICON requests hIcon, and because
    ''' SHGFI_LARGEICON is zero, the large icon is returned unless SHGFI_SMALLICON is added.
    ''' </summary>
    Const SHGFI_ICON As Int32 = &H100
    Const SHGFI_SMALLICON As Int32 = &H1
    Const SHGFI_LARGEICON As Int32 = &H0

    Private nIndex As Integer = 0
    ''' <summary>
    ''' winHide holds the AnimateWindow hide flag, so winHide Or winBlend fades a window out, while
    ''' AW_BLEND alone fades it in.
    ''' </summary>
    Const AW_BLEND As Int32 = &H80000
    Dim winHide As Integer = &H10000
    Dim winBlend As Integer = AW_BLEND

    ''' <summary>
    ''' VB bounds are inclusive, so each of these arrays holds 39 slots, indexed 0 to 38, like old
    ''' below.
    ''' </summary>
    Private T_title(38) As String
    Private T_tip(38) As String
    Private T_cons(31) As String
    Private C_cons(31) As String

    Private T_teli(13) As String

    ''' <summary>
    ''' Teli and Mh_név each hold 13 controls, indexed 0 to 12, while T_teli has 14 slots.
    ''' </summary>
    Private Teli(12) As ProgressBar
    Private Mh_név(12) As Label

    Public Oldal(5) As Label
    Public Fül As Integer = 0
    Public Mező As Integer = 0
    Public Index As Byte = 0

    Public OldDCount As Integer = 0
    Private old(38) As Point

    ''' <summary>
    ''' Field order and the fixed buffer sizes of 260 and 80 characters must match the native
    ''' structure, or the returned data lands in the wrong fields.
    ''' </summary>
    Structure SHFILEINFO
        Public hIcon As IntPtr ' : handle to the icon that represents the file
        Public iIcon As Integer ' : index of the icon
        Public dwAttributes As Integer ' : SFGAO_ flags
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
    End Structure

    ''' <summary>
    ''' Pass the byte size of SHFILEINFO, as from Marshal.SizeOf, in cbFileInfo; Auto selects the
    ''' Unicode entry point on Unicode systems.
    ''' </summary>
    Private Declare Auto Function SHGetFileInfo Lib "shell32.dll" Alias "SHGetFileInfo" (
ByVal pszPath As String,
ByVal dwFileAttributes As Integer,
  ByRef psfi As SHFILEINFO,
  ByVal cbFileInfo As Integer,
  ByVal uFlags As Integer
  ) As IntPtr

    ''' <summary>
    ''' Every hIcon obtained with SHGFI_ICON needs one DestroyIcon call, or the icon handle leaks.
    ''' </summary>
    Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As Boolean

    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Int32,
ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

#End Region

    Private Max As Integer = 0
    Private R As Integer
    Private G As Integer
    Private B As Integer
    Private Prompt As String

    Private elsőfutás As Boolean = True
    Private ünTitle As String
    Private ünString As String

    Dim driveNames(20) As String

    ''' <summary>
    ''' The drive count is read once, when the instance is created.
    ''' </summary>
    Private DCount As Integer = My.Computer.FileSystem.Drives.Count

    Public Prg(24) As String

    Public ÚjVerzió As Integer
    Public JelenlegiVerzió As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block lets the base form dispose even if the components container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
