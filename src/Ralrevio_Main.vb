' Declares the state of the main window of a networked chat program: Win32 imports for global
' hotkeys and MCI commands, two independent TCP listener and client pairs (one for messages, one
' for file transfer), range and status fields, flags, and the designer's controls. The only logic
' shown is disposal, which releases designer components before the base form.
Imports System.Net.Mail
Imports System.Threading
Imports System.Net.Sockets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Ralrevio_Main
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' RegisterHotKey binds a system-wide key combination to this window's handle under the given
    ''' id; Windows then posts WM_HOTKEY to the window. A nonzero result means success.
    ''' </summary>
    Private Declare Function RegisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer
    ''' <summary>
    ''' Must be called with the same handle and id that were passed to RegisterHotKey, or the hotkey
    ''' stays registered.
    ''' </summary>
    Private Declare Function UnregisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer) As Integer
    ''' <summary>
    ''' mciExecute runs a Media Control Interface command string through winmm.
    ''' </summary>
    Private Declare Function mciExecute Lib "winmm.dll" (ByVal lpstrCommand As String) As Long
    Private bw_login As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' 786 is the Windows WM_HOTKEY message number (0x0312), to be matched against the message id
    ''' in the window procedure.
    ''' </summary>
    Const WM_HOTKEY = 786  'Setzen der Hotkey-Antwort

    'Variablen für den Server
    Public Port As String
    ''' <summary>
    ''' Port is kept as a string, so it has to be converted to an integer before a TcpListener can
    ''' be created on it.
    ''' </summary>
    Public Server As TcpListener
    Public Client As TcpClient
    'Variablen für Dateiübertragung
    Public File_Port As String
    ''' <summary>
    ''' This pair, with File_Port, is separate from Server and Client, so transfers use their own
    ''' listener and connection.
    ''' </summary>
    Public File_Server As TcpListener
    Public File_Client As TcpClient
    'Speicherungsvariablen
    Private Bytes() As Byte
    'Variablen für das Netzwerk-Scanning
    Public IPStart As Integer
    Public IPEnd As Integer
    Public PublicIP As String
    Public Message As String
    'Weitere Variablen
    Private Selected_Contact As Integer
    Private Chat_Count As Integer
    Private Activity As Integer
    Private Client_Max As Integer
    Private FileName As String
    Private FileSize As Integer
    'Variablen für das Versenden der E-Mails
    Private Mail_Recipient As String
    'Dateipfad
    Private Path_Screen As String
    'Speicherung von sonstigen Daten
    Private Help_Old As String

    'Positionierung und Bewegung
    Private AllowMove As Boolean
    ''' <summary>
    ''' Visual Basic initialises these Boolean fields to False until the code sets them.
    ''' </summary>
    Private AllowToggle As Boolean
    Private LogedIn As Boolean
    Private Icon_FirstToggle As Boolean
    Private First_Chat As Boolean
    Private Await_File As Boolean
    Private Await_Secret As Boolean
    Private Blocked As Boolean

    ''' <summary>
    ''' Points are value types and start at (0,0).
    ''' </summary>
    Private CursorInForm As System.Drawing.Point
    Private Position_New As System.Drawing.Point
    Private MousePosition_Cur As System.Drawing.Point
    Private MousePosition_Old As System.Drawing.Point

    Private Size_Max As System.Drawing.Size
    Private Size_Min As System.Drawing.Size

    ''' <summary>
    ''' Holds the non-control components the designer creates, so Dispose can release them together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if releasing the components throws.
        Try
            ' When disposing is False (the finalizer path), managed components are not touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer_Listen As System.Windows.Forms.Timer
    ''' <summary>
    ''' The grid's four columns are IP, Username, Status and Chat, declared on the following lines.
    ''' </summary>
    Friend WithEvents DataGridView_User As System.Windows.Forms.DataGridView
    Friend WithEvents IP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Chat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents num_Settings_IPEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents Link_Homepage As System.Windows.Forms.LinkLabel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Btn_CC As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Link_Update As System.Windows.Forms.LinkLabel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btn_Contacts_Hide As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Contacts_Minimize As System.Windows.Forms.PictureBox
    Friend WithEvents cb_Settings_StartIcon As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Settings_Autostart As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Settings_Status As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_Activity As System.Windows.Forms.Timer
    ''' <summary>
    ''' Context menu offering a chat item and a block item, separated by a divider.
    ''' </summary>
    Friend WithEvents ContextMenu_Contacts As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStrip_Chat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_Block As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label_Login_Panik As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label_Wait_Percent As System.Windows.Forms.Label
    Friend WithEvents Label_Help As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_Minimize As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label_User_Start As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_lang_en As System.Windows.Forms.PictureBox
    Friend WithEvents btn_lang_de As System.Windows.Forms.PictureBox

End Class
