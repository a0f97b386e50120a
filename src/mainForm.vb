' Declares the main window's controls and its teardown. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before handing off to
' the base Form. Each control field is WithEvents, so handlers can bind to it with Handles
' clauses, and pendingColor holds per-form state that starts at tan.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run first, because the control fields stay Nothing until it
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone. AndAlso short-circuits, so a form that never created the container skips
            ' the call instead of dereferencing Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base disposal still runs even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches Handles-bound handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents intBox2 As System.Windows.Forms.TextBox
    Friend WithEvents int2Label As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents intBox1 As System.Windows.Forms.TextBox
    Friend WithEvents int1Label As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents triggerSettings As System.Windows.Forms.GroupBox
    Friend WithEvents prescalerBox As System.Windows.Forms.TextBox
    Friend WithEvents thresholdBox As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents manualTrigger As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents burstSetting As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents burstPulsesBox As System.Windows.Forms.TextBox
    Friend WithEvents burstPeriodBox As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents burstTrigBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents gateSetting As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents gateModeBox As System.Windows.Forms.ComboBox
    Friend WithEvents triggerHelpBox As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents NetworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clockRef As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents polarityBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This is an ActiveX Winsock control used through the AxMSWinsockLib interop wrapper.
    ''' </summary>
    Friend WithEvents DUTWinsock1 As AxMSWinsockLib.AxWinsock
    Friend WithEvents autoRefresh As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A Forms timer raises Tick on the UI thread, so its handlers can touch controls directly.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents loadingNote As System.Windows.Forms.Label
    Friend WithEvents dummyCombo As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' With no As clause, the type comes from Option Infer: Color when it is on, a boxed Object
    ''' when it is off.
    ''' </summary>
    Private pendingColor = Color.Tan
End Class
