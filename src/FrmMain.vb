' Holds the main window's shared state: private flags and text fields, public lock-key, limit and
' drive fields that other code can read and set, the designer's control fields, and Win32 imports
' with their constants. No field gets a value here except HasTaskbar and the constants, so every
' other field starts at its type's default (False, 0 or Nothing). The imported functions read
' lock-key state, send key presses, classify drives, query free disk space and send window
' messages. The constants supply the message numbers, virtual-key codes, key flags and drive-type
' codes those calls take or return.
Imports System.IO            'APIs for drives & files
Imports System.Net.Sockets   'For UDP communication

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level gives private access, so only this class can reach these fields, unlike
    ''' the Public fields below.
    ''' </summary>
    Dim publisher As UdpClient
    Dim NoteplusIsInstalled As Boolean
    Dim CheckRealEv As Boolean
    Public CapsLockI As Integer
    Public NumLockI As Integer
    Public ScrollI As Integer
    Public InsertI As Integer
    Public CapsLockII As Integer
    Public NumLockII As Integer
    Public ScrollII As Integer
    Public TransactionsLimit As Decimal
    Public UpperLimit As Decimal
    Public Starting As Boolean
    ''' <summary>
    ''' 17 and 31 are the Windows message numbers 0x11 and 0x1F, which a window procedure compares
    ''' against the message it receives.
    ''' </summary>
    Const WM_QUERYENDSESSION As Integer = 17
    Const WM_CANCELMODE As Integer = 31

    ''' <summary>
    ''' Sending WM_VSCROLL with SB_BOTTOM as wParam through SendMessage scrolls a window, such as a
    ''' multiline TextBox, to its last line.
    ''' </summary>
    Const WM_VSCROLL As Integer = 277
    Const SB_BOTTOM As Integer = 7
    Private MyPath As String
    Dim inExit As Boolean
    Dim inLoad As Boolean
    Dim dirty As Boolean
    Public Seldrive As String
    Dim OldLine As String
    Dim MaxHoldTime As Integer
    Dim DriveError As Boolean
    Dim FromStart As Boolean
    Dim LastExtremeState As Boolean
    Private UpgradeFilePath As String
    Dim ShowExtraForm As Boolean
    Dim BlinkMyIcon As Boolean
    Dim ThreeLines As Boolean
    ''' <summary>
    ''' Under Mono there is no taskbar entry to drop, and setting ShowInTaskbar re-creates the
    ''' window (Load runs again, the child windows are lost), so the tray paths leave it alone.
    ''' </summary>
    Shared ReadOnly HasTaskbar As Boolean = Type.GetType("Mono.Runtime") Is Nothing

    ''' <summary>
    ''' Designer-owned container for components that are not controls; it is Nothing until something
    ''' assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields' events, and assigning a new object to
    ''' a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents HotSpotFileSystemWatcher As System.IO.FileSystemWatcher
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents PropertiesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckRemovable As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents HotSpotPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckSplash As System.Windows.Forms.CheckBox
    Friend WithEvents StLbl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StLbl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StLbl3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LogClearButton As System.Windows.Forms.Button
    Friend WithEvents TextOmit As System.Windows.Forms.TextBox
    Friend WithEvents CheckOmit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckDeleted As System.Windows.Forms.CheckBox
    Friend WithEvents CheckChanged As System.Windows.Forms.CheckBox
    Friend WithEvents HotSpotPictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblInactive As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveLogToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClearLogToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents SaveLogToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ClearLogToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents StatusStrip1 As StatusStrip

    ''' <summary>
    ''' A lock key toggles only after a full press: one call with KEYEVENTF_KEYDOWN, then one with
    ''' KEYEVENTF_KEYUP for the same virtual-key code.
    ''' </summary>
    Private Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    ''' <summary>
    ''' For toggle keys the low-order bit of the result is 1 when the lock is on; a set high bit (a
    ''' negative result) means the key is held down.
    ''' </summary>
    Public Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Integer) As Integer
    ''' <summary>
    ''' The A alias marshals the path as ANSI; it expects a root such as "C:\" and returns one of
    ''' the DRIVE_ codes below, or 0 or 1 when the type is unknown or the root is invalid.
    ''' </summary>
    Public Declare Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As Integer
    ''' <summary>
    ''' Auto picks the Unicode or ANSI entry point at run time; hwnd is usually a control's Handle.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' The three byte counts come back through ByRef Long as 64-bit values; bytes available to the
    ''' caller can be smaller than total free bytes when disk quotas apply.
    ''' </summary>
    Private Declare Function GetDiskFreeSpaceEx Lib "kernel32" Alias "GetDiskFreeSpaceExA" (ByVal lpDirectoryName As String, ByRef lpFreeBytesAvailableToCaller As Long, ByRef lpTotalNumberOfBytes As Long, ByRef lpTotalNumberOfFreeBytes As Long) As Long

    Const VK_CAPS_LOCK As Integer = &H14
    Const VK_NUM_LOCK As Integer = &H90
    Const VK_SCRL_LOCK As Integer = &H91
    ''' <summary>
    ''' Zero for KEYEVENTF_KEYDOWN means no flag is set, which keybd_event treats as a key press.
    ''' </summary>
    Const KEYEVENTF_EXTENDEDKEY As Integer = &H1
    Const KEYEVENTF_KEYDOWN As Integer = &H0
    Const KEYEVENTF_KEYUP As Integer = &H2
    ''' <summary>
    ''' These match the values GetDriveType returns, for example 2 for a removable drive and 3 for a
    ''' fixed disk.
    ''' </summary>
    Const DRIVE_REMOVABLE As Integer = 2
    Const DRIVE_FIXED As Integer = 3
    Const DRIVE_REMOTE As Integer = 4
    Const DRIVE_CDROM As Integer = 5
    Const DRIVE_RAMDISK As Integer = 6
End Class
