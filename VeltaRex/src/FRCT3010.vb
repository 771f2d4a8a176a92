' Declares part of a Windows Forms form class: a set of grid text columns exposed through
' WithEvents, plus private state fields for each form instance. Because the class is partial,
' these members merge with the form's other declarations into one type, so their names must not
' clash with members declared elsewhere in the class.
Imports System.IO.Ports.SerialPort
Imports System.Math
Imports System.String
Imports System.Text.Encoding
Imports System.Threading
Imports System.Drawing.Printing
Imports System.IO.File
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FRCT3010
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of the form bind to these columns' events with a Handles clause,
    ''' and Friend makes the columns reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Both String fields start as Nothing, not as an empty string, until something assigns them,
    ''' so code that reads them must allow for that.
    ''' </summary>
    Private Folder As String
    Private Stext As String
    ''' <summary>
    ''' The Integer fields start at 0 and geladen starts at False on each new instance of the form.
    ''' </summary>
    Private AktTaktNr As Integer
    Private geladen As Boolean
    Private Anzahl As Integer

    ''' <summary>
    ''' These tally fields belong to each form instance, so two open copies of the form keep
    ''' separate counts.
    ''' </summary>
    Private AFail As Integer ' Fail - Ergebnisse
    Private APass As Integer ' Pass - Ergebnisse
End Class
