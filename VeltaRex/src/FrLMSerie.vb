' Declares the designer-generated form class FrLMSerie: its component container, the labels, text
' and combo boxes, check box and menu strip it shows, and private fields for run state. It has no
' methods. The WithEvents declarations let any method of the class bind to these controls' events
' with a Handles clause, and assigning a new control to such a field moves those bindings to it.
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

    ''' <summary>
    ''' Friend access makes these controls reachable from any code in the same assembly, not only
    ''' from this form.
    ''' </summary>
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
    ''' Until they are assigned, these fields hold their type defaults: Nothing for the strings, 0
    ''' for the integers and False for the flags.
    ''' </summary>
    Private SendString As String
    Private LaufNr As Integer
    Private Gestartet As Boolean
    Private NichtReag As Boolean

    Private Level As String
    Private Funkt As String

    Private ZZ As Integer
    Private abbruch As Boolean
    Private timefile As String
End Class
