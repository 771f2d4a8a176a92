<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrMulti
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrMulti))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBMeasure = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CBfunk = New System.Windows.Forms.ComboBox()
        Me.TBFreq = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBLevel = New System.Windows.Forms.TextBox()
        Me.CBFreqEH = New System.Windows.Forms.ComboBox()
        Me.CBLevelEH = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBStd = New System.Windows.Forms.TextBox()
        Me.TBMin = New System.Windows.Forms.TextBox()
        Me.TBMax = New System.Windows.Forms.TextBox()
        Me.CBStdeh = New System.Windows.Forms.ComboBox()
        Me.CBMinEh = New System.Windows.Forms.ComboBox()
        Me.CBMaxeh = New System.Windows.Forms.ComboBox()
        Me.LBEinheit = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBPin1 = New System.Windows.Forms.TextBox()
        Me.TBPin2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.TSBMeasure})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripButton1
        '
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'TSBMeasure
        '
        resources.ApplyResources(Me.TSBMeasure, "TSBMeasure")
        Me.TSBMeasure.Name = "TSBMeasure"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.CBfunk, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TBFreq, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TBLevel, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CBFreqEH, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CBLevelEH, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TBStd, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TBMin, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TBMax, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CBStdeh, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CBMinEh, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CBMaxeh, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LBEinheit, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TBPin1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TBPin2, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 4, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'CBfunk
        '
        resources.ApplyResources(Me.CBfunk, "CBfunk")
        Me.CBfunk.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBfunk.FormattingEnabled = True
        Me.CBfunk.Name = "CBfunk"
        '
        'TBFreq
        '
        resources.ApplyResources(Me.TBFreq, "TBFreq")
        Me.TBFreq.Name = "TBFreq"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TBLevel
        '
        resources.ApplyResources(Me.TBLevel, "TBLevel")
        Me.TBLevel.Name = "TBLevel"
        '
        'CBFreqEH
        '
        resources.ApplyResources(Me.CBFreqEH, "CBFreqEH")
        Me.CBFreqEH.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBFreqEH.FormattingEnabled = True
        Me.CBFreqEH.Items.AddRange(New Object() {resources.GetString("CBFreqEH.Items"), resources.GetString("CBFreqEH.Items1"), resources.GetString("CBFreqEH.Items2")})
        Me.CBFreqEH.Name = "CBFreqEH"
        '
        'CBLevelEH
        '
        resources.ApplyResources(Me.CBLevelEH, "CBLevelEH")
        Me.CBLevelEH.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBLevelEH.FormattingEnabled = True
        Me.CBLevelEH.Items.AddRange(New Object() {resources.GetString("CBLevelEH.Items"), resources.GetString("CBLevelEH.Items1")})
        Me.CBLevelEH.Name = "CBLevelEH"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TBStd
        '
        resources.ApplyResources(Me.TBStd, "TBStd")
        Me.TBStd.Name = "TBStd"
        '
        'TBMin
        '
        resources.ApplyResources(Me.TBMin, "TBMin")
        Me.TBMin.Name = "TBMin"
        '
        'TBMax
        '
        resources.ApplyResources(Me.TBMax, "TBMax")
        Me.TBMax.Name = "TBMax"
        '
        'CBStdeh
        '
        resources.ApplyResources(Me.CBStdeh, "CBStdeh")
        Me.CBStdeh.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBStdeh.FormattingEnabled = True
        Me.CBStdeh.Name = "CBStdeh"
        '
        'CBMinEh
        '
        resources.ApplyResources(Me.CBMinEh, "CBMinEh")
        Me.CBMinEh.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBMinEh.FormattingEnabled = True
        Me.CBMinEh.Name = "CBMinEh"
        '
        'CBMaxeh
        '
        resources.ApplyResources(Me.CBMaxeh, "CBMaxeh")
        Me.CBMaxeh.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBMaxeh.FormattingEnabled = True
        Me.CBMaxeh.Name = "CBMaxeh"
        '
        'LBEinheit
        '
        resources.ApplyResources(Me.LBEinheit, "LBEinheit")
        Me.LBEinheit.Name = "LBEinheit"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'TBPin1
        '
        resources.ApplyResources(Me.TBPin1, "TBPin1")
        Me.TBPin1.Name = "TBPin1"
        '
        'TBPin2
        '
        resources.ApplyResources(Me.TBPin2, "TBPin2")
        Me.TBPin2.Name = "TBPin2"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'FrMulti
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "FrMulti"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents LBEinheit As Label
    Friend WithEvents CBfunk As ComboBox
    Friend WithEvents TBFreq As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TBLevel As TextBox
    Friend WithEvents CBFreqEH As ComboBox
    Friend WithEvents CBLevelEH As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TBStd As TextBox
    Friend WithEvents TBMin As TextBox
    Friend WithEvents TBMax As TextBox
    Friend WithEvents CBStdeh As ComboBox
    Friend WithEvents CBMinEh As ComboBox
    Friend WithEvents CBMaxeh As ComboBox
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TSBMeasure As ToolStripButton
    Friend WithEvents Label6 As Label
    Friend WithEvents TBPin1 As TextBox
    Friend WithEvents TBPin2 As TextBox
    Friend WithEvents Label7 As Label
End Class
