' Declares the main form's designer-made controls, the native functions it calls and the fields
' that hold its state, and handles building and disposing the form. Functions from vzdapi.dll and
' user32 are bound with Declare statements, so every call goes straight to the native export. The
' plain fields (peg values, the board array, the solution strings and the row counter) start at
' set values when the form is built. The constructor builds the controls, and Dispose frees them
' before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are WithEvents, methods marked Handles on them receive their events.
    ''' </summary>
    Friend WithEvents picPegCover4 As System.Windows.Forms.PictureBox
    Friend WithEvents picPegCover5 As System.Windows.Forms.PictureBox
    Friend WithEvents picPegCover6 As System.Windows.Forms.PictureBox
    Friend WithEvents picPegCover7 As System.Windows.Forms.PictureBox
    Friend WithEvents picPegCover8 As System.Windows.Forms.PictureBox
    Friend WithEvents NamesToChange As System.Windows.Forms.ListView
    Friend WithEvents NamesChanged As System.Windows.Forms.ListView
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AboutMasterMindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents WTGDPWinnersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WTGWinnersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AwwwwwToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These Private Declare bindings can be called only from inside this class.
    ''' </summary>
    Private Declare Function DapiStart Lib "vzdapi.dll" (ByVal AppName As String) As Boolean
    Private Declare Function DapiStop Lib "vzdapi.dll" () As Integer
    Private Declare Function DapiIsVZThere Lib "vzdapi.dll" () As Boolean
    Private Declare Function DapiGetText Lib "vzdapi.dll" (ByVal Buffer As String, _
                                          ByVal length As Integer, _
                                          ByVal Timeout As Integer _
                                          ) As String


    ' The texts are passed in only (LPStr): Mono fails to copy text such as "´" back.
    Private Declare Function DapiSpeak Lib "vzdapi.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, _
                                               ByVal Timeout As Integer _
                                               ) As Boolean


    ''' <summary>
    ''' Both Avatar and txt are only passed in as ANSI strings, the same as the text in DapiSpeak.
    ''' </summary>
    Private Declare Function DapiESP Lib "vzdapi.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Avatar As String, _
                                         <MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer _
                                         ) As Boolean
    ''' <summary>
    ''' ButtonNumber is passed as a 16-bit Short, not an Integer.
    ''' </summary>
    Private Declare Function DapiIsButtonActive Lib "vzdapi.dll" (ByVal ButtonNumber As Short) As Boolean
    ''' <summary>
    ''' FindWindowA is the ANSI form, and it returns zero when no window matches.
    ''' </summary>
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Public Declare Function SetWindowText Lib "user32" Alias "SetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String) As Integer
    ''' <summary>
    ''' SendMessageByNum and SendMessageByString both bind to SendMessageA, so lParam can be passed
    ''' as a number or as an ANSI string.
    ''' </summary>
    Public Declare Function SendMessageByNum Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Function SendMessageByString Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer
    Dim WorldNotFound As Boolean = False

    Public lastChar As String
    Dim chooseGem As String = ""
    ''' <summary>
    ''' GoldPeg starts at twice the value of SilverPeg, 500 against 250.
    ''' </summary>
    Dim GoldPeg As Integer = 500
    Dim SilverPeg As Integer = 250
    ''' <summary>
    ''' VB array bounds are upper bounds, so this array holds 33 slots, indexed 0 through 32.
    ''' The board uses indexes 0 to 31, one for each cell, and index 32 is never read.
    ''' </summary>
    Dim boardGrid(32) As Integer
    ''' <summary>
    ''' sol and solution both start empty, and solveFlag starts False.
    ''' </summary>
    Dim sol As String = ""
    Dim solution As String = ""
    Dim solveFlag As Boolean = False
    ''' <summary>
    ''' rowNumber counts from 1, not 0.
    ''' </summary>
    Dim rowNumber As Integer = 1

    ''' <summary>
    ''' InitializeComponent has to run first, so the control fields exist before any other code uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs if disposing the components throws.
        Try
            ' Managed components are freed only when disposing is True and the container was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
