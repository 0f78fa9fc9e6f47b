<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Declarations
    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Short
    ''' <summary>
    ''' Holds SpeechLib voice speak flags; because the type is a bit-flag enumeration, several
    ''' options can be combined with Or into this one value.
    ''' </summary>
    Private m_speakFlags As SpeechLib.SpeechVoiceSpeakFlags
    ''' <summary>
    ''' Names the SpeechLib audio format member for 22 kHz, 16-bit, mono output, kept as text rather
    ''' than as the enumeration value.
    ''' </summary>
    Private Const DefaultFmt As String = "SAFT22kHz16BitMono"
    ''' <summary>
    ''' Fixed message text for when there is no audio output object.
    ''' </summary>
    Private Const NoAudioOutput As String = "No audio ouput object available"
    ''' <summary>
    ''' Speaking and paused states start as False, as Boolean fields default to False until
    ''' assigned.
    ''' </summary>
    Private m_bSpeaking As Boolean
    Private m_bPaused As Boolean
    ''' <summary>
    ''' Starts as Nothing, not an empty string, so callers that read it before assignment must
    ''' handle Nothing.
    ''' </summary>
    Private ReadTxt As String
    ''' <summary>
    ''' Public, so code outside the form can reach the Agent character object; it is Nothing until
    ''' assigned.
    ''' </summary>
    Public Character As AgentObjects.IAgentCtlCharacterEx
    ''' <summary>
    ''' A Dim at class level is Private, just like the Private fields around it.
    ''' </summary>
    Dim mbMoving As Boolean
    ''' <summary>
    ''' Recognition grammar object from SpeechLib; it is Nothing until assigned.
    ''' </summary>
    Private Grammar As SpeechLib.ISpeechRecoGrammar
    ''' <summary>
    ''' A Short holds values only from -32768 to 32767, so any count kept here overflows beyond
    ''' that.
    ''' </summary>
    Private m_cChars As Short
    Private m_bRecoRunning As Boolean
    ''' <summary>
    ''' Public string fields start as Nothing; other code can read and write them directly.
    ''' </summary>
    Public RegNumber As String
    Public msg As String
    Public FormLoading As Boolean
    ''' <summary>
    ''' The initializer runs when the form is constructed, before the body of New runs, so
    ''' DisplayImage is already 0 when InitializeComponent starts.
    ''' </summary>
    Public DisplayImage As Integer = 0
    ''' <summary>
    ''' With no initializer, NumberOfUse defaults to 0.
    ''' </summary>
    Public NumberOfUse As Integer

    ''' <summary>
    ''' The control fields declared below stay Nothing until InitializeComponent assigns them, so
    ''' code in New must not touch a control before that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is True only when Dispose is called directly rather than from a finalizer,
            ' and components may be Nothing, so the container is disposed only when both checks
            ' pass.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base form is disposed even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field rewires its Handles clauses when a new object is assigned, and Friend
    ''' opens the control to other code in the same assembly.
    ''' </summary>
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' The NotifyIcon puts an icon in the system tray.
    ''' </summary>
    Friend WithEvents NotifyITechSpeeh As System.Windows.Forms.NotifyIcon
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtWordtolistenfor As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbShortCuts As System.Windows.Forms.ListBox
    Friend WithEvents butPathtoProgram As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPathtoProgram As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents AddShortCutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesktopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideF5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DeleteItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddYearToItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteYearToSelectedItemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TodayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MouthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ListbWavefiles As System.Windows.Forms.ListBox
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActivationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckRemindersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TodayToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeekToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MouthToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartDictationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeechControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtFullView As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Process component placed on the form, so it is one of the form's event-wired fields.
    ''' </summary>
    Friend WithEvents Process1 As System.Diagnostics.Process
    Friend WithEvents LookUpWordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel

End Class
