' Declares part of a Windows Forms form class, holding its designer component container and five
' private fields kept for the form's lifetime.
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
    ''' Until assigned, the String fields hold Nothing, the Integer fields zero and the Boolean
    ''' False.
    ''' </summary>
    Dim SendString As String
    Dim Laufnr As Integer
    Dim gestartet As Boolean
    Dim Folder As String
    Dim ZZ As Integer
End Class
