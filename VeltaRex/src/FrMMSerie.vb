Imports System
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Math
Imports System.Data.SqlClient
Imports MEAS_SQL
Imports MathLib.MathFunc
Imports System.Threading
Imports sev.Lock
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrMMSerie
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' In a class body, Dim declares a Private field. These fields are shared by every handler in
    ''' the form, including the serial port handlers that run on other threads.
    ''' </summary>
    Dim SendString As String
    ''' <summary>
    ''' An Integer field starts at 0 until code assigns it.
    ''' </summary>
    Dim Laufnr As Integer
    ''' <summary>
    ''' A Boolean field starts as False, so the form opens in the not-set state.
    ''' </summary>
    Dim gestartet As Boolean
    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string. Code that reads it before
    ''' assigning must allow for Nothing.
    ''' </summary>
    Dim Folder As String
    Dim ZZ As Integer
End Class
