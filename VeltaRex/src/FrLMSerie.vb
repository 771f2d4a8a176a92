Imports MTrafodll
Imports TalsavexDBDll
Imports Steema.TeeChart
Imports System.ComponentModel
Imports System.Threading
Imports sev.Helpers
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TB2Delay As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents CB2Alc As System.Windows.Forms.CheckBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents CB2Rsou As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TB2AVG As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents CBComp As System.Windows.Forms.ComboBox
    Friend WithEvents CBCompMode As System.Windows.Forms.ComboBox
    Friend WithEvents CB2Einheit As System.Windows.Forms.ComboBox
    Friend WithEvents LBMeas As System.Windows.Forms.Label
    ''' <summary>
    ''' A MenuStrip item raises Click like a toolbar button. Shortcut keys assigned to its items
    ''' work whenever the form has focus, even while the item's tab page is hidden.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MTrigger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CB2disp As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Starts as Nothing, as every String field does until assigned. Calling a String method on it
    ''' before the first assignment throws NullReferenceException.
    ''' </summary>
    Private SendString As String
    ''' <summary>
    ''' Starts at 0 with each new form instance. Incrementing past 2147483647 raises
    ''' OverflowException unless integer overflow checks are turned off for the project.
    ''' </summary>
    Private LaufNr As Integer
    ''' <summary>
    ''' False when the form is created. It stays at whatever value the last assignment gave it, so a
    ''' run that ends through an exception leaves it set unless the code resets it.
    ''' </summary>
    Private Gestartet As Boolean
    ''' <summary>
    ''' False when the form is created, and changed only by assignments in the form's own code.
    ''' </summary>
    Private NichtReag As Boolean

    ''' <summary>
    ''' Nothing until first assigned, like the String field after it. Both keep their last value
    ''' across runs within the same form instance.
    ''' </summary>
    Private Level As String
    Private Funkt As String

    Private ZZ As Integer
    ''' <summary>
    ''' False when the form is created. Because Windows Forms timer and control events all run on
    ''' the UI thread, a value set by one handler is seen by the next handler that runs without any
    ''' locking.
    ''' </summary>
    Private abbruch As Boolean
    ''' <summary>
    ''' Nothing until first assigned. Any path built from it before then yields no usable file name.
    ''' </summary>
    Private timefile As String
End Class
