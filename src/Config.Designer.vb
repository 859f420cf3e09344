<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Config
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Config))
        Me.Überschrift1 = New System.Windows.Forms.Label()
        Me.Überschrift2 = New System.Windows.Forms.Label()
        Me.Überschrift3 = New System.Windows.Forms.Label()
        Me.Überschrift4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Schliessen = New System.Windows.Forms.Button()
        Me.Index1 = New System.Windows.Forms.NumericUpDown()
        Me.Index2 = New System.Windows.Forms.NumericUpDown()
        Me.Index3 = New System.Windows.Forms.NumericUpDown()
        Me.Index4 = New System.Windows.Forms.NumericUpDown()
        Me.Datum1 = New System.Windows.Forms.NumericUpDown()
        Me.Datum2 = New System.Windows.Forms.NumericUpDown()
        Me.Datum3 = New System.Windows.Forms.NumericUpDown()
        Me.Datum4 = New System.Windows.Forms.NumericUpDown()
        Me.Name1 = New System.Windows.Forms.NumericUpDown()
        Me.Name2 = New System.Windows.Forms.NumericUpDown()
        Me.Name3 = New System.Windows.Forms.NumericUpDown()
        Me.Name4 = New System.Windows.Forms.NumericUpDown()
        Me.Change1 = New System.Windows.Forms.NumericUpDown()
        Me.Change2 = New System.Windows.Forms.NumericUpDown()
        Me.Change3 = New System.Windows.Forms.NumericUpDown()
        Me.Change4 = New System.Windows.Forms.NumericUpDown()
        Me.iMaxRows = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtKurz = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.bInsertOrder = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtÜberschrift1 = New System.Windows.Forms.TextBox()
        Me.txtÜberschrift2 = New System.Windows.Forms.TextBox()
        Me.txtÜberschrift3 = New System.Windows.Forms.TextBox()
        Me.txtÜberschrift4 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.Index1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Index2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Index3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Index4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datum3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datum4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Name1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Name2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Name3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Name4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Change1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Change2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Change3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Change4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iMaxRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Überschrift1
        '
        resources.ApplyResources(Me.Überschrift1, "Überschrift1")
        Me.Überschrift1.Name = "Überschrift1"
        '
        'Überschrift2
        '
        resources.ApplyResources(Me.Überschrift2, "Überschrift2")
        Me.Überschrift2.Name = "Überschrift2"
        '
        'Überschrift3
        '
        resources.ApplyResources(Me.Überschrift3, "Überschrift3")
        Me.Überschrift3.Name = "Überschrift3"
        '
        'Überschrift4
        '
        resources.ApplyResources(Me.Überschrift4, "Überschrift4")
        Me.Überschrift4.Name = "Überschrift4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Schliessen
        '
        resources.ApplyResources(Me.Schliessen, "Schliessen")
        Me.Schliessen.Name = "Schliessen"
        Me.Schliessen.UseVisualStyleBackColor = True
        '
        'Index1
        '
        resources.ApplyResources(Me.Index1, "Index1")
        Me.Index1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Index1.Name = "Index1"
        Me.Index1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Index2
        '
        resources.ApplyResources(Me.Index2, "Index2")
        Me.Index2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Index2.Name = "Index2"
        Me.Index2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Index3
        '
        resources.ApplyResources(Me.Index3, "Index3")
        Me.Index3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Index3.Name = "Index3"
        Me.Index3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Index4
        '
        resources.ApplyResources(Me.Index4, "Index4")
        Me.Index4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Index4.Name = "Index4"
        Me.Index4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Datum1
        '
        resources.ApplyResources(Me.Datum1, "Datum1")
        Me.Datum1.Name = "Datum1"
        '
        'Datum2
        '
        resources.ApplyResources(Me.Datum2, "Datum2")
        Me.Datum2.Name = "Datum2"
        '
        'Datum3
        '
        resources.ApplyResources(Me.Datum3, "Datum3")
        Me.Datum3.Name = "Datum3"
        '
        'Datum4
        '
        resources.ApplyResources(Me.Datum4, "Datum4")
        Me.Datum4.Name = "Datum4"
        '
        'Name1
        '
        resources.ApplyResources(Me.Name1, "Name1")
        Me.Name1.Name = "Name1"
        '
        'Name2
        '
        resources.ApplyResources(Me.Name2, "Name2")
        Me.Name2.Name = "Name2"
        '
        'Name3
        '
        resources.ApplyResources(Me.Name3, "Name3")
        Me.Name3.Name = "Name3"
        '
        'Name4
        '
        resources.ApplyResources(Me.Name4, "Name4")
        Me.Name4.Name = "Name4"
        '
        'Change1
        '
        resources.ApplyResources(Me.Change1, "Change1")
        Me.Change1.Name = "Change1"
        '
        'Change2
        '
        resources.ApplyResources(Me.Change2, "Change2")
        Me.Change2.Name = "Change2"
        '
        'Change3
        '
        resources.ApplyResources(Me.Change3, "Change3")
        Me.Change3.Name = "Change3"
        '
        'Change4
        '
        resources.ApplyResources(Me.Change4, "Change4")
        Me.Change4.Name = "Change4"
        '
        'iMaxRows
        '
        resources.ApplyResources(Me.iMaxRows, "iMaxRows")
        Me.iMaxRows.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.iMaxRows.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.iMaxRows.Name = "iMaxRows"
        Me.iMaxRows.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txtKurz
        '
        resources.ApplyResources(Me.txtKurz, "txtKurz")
        Me.txtKurz.Name = "txtKurz"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'bInsertOrder
        '
        resources.ApplyResources(Me.bInsertOrder, "bInsertOrder")
        Me.bInsertOrder.Name = "bInsertOrder"
        Me.bInsertOrder.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'txtÜberschrift1
        '
        resources.ApplyResources(Me.txtÜberschrift1, "txtÜberschrift1")
        Me.txtÜberschrift1.Name = "txtÜberschrift1"
        '
        'txtÜberschrift2
        '
        resources.ApplyResources(Me.txtÜberschrift2, "txtÜberschrift2")
        Me.txtÜberschrift2.Name = "txtÜberschrift2"
        '
        'txtÜberschrift3
        '
        resources.ApplyResources(Me.txtÜberschrift3, "txtÜberschrift3")
        Me.txtÜberschrift3.Name = "txtÜberschrift3"
        '
        'txtÜberschrift4
        '
        resources.ApplyResources(Me.txtÜberschrift4, "txtÜberschrift4")
        Me.txtÜberschrift4.Name = "txtÜberschrift4"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Config
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtÜberschrift4)
        Me.Controls.Add(Me.txtÜberschrift3)
        Me.Controls.Add(Me.txtÜberschrift2)
        Me.Controls.Add(Me.txtÜberschrift1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.bInsertOrder)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtKurz)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.iMaxRows)
        Me.Controls.Add(Me.Change4)
        Me.Controls.Add(Me.Change3)
        Me.Controls.Add(Me.Change2)
        Me.Controls.Add(Me.Change1)
        Me.Controls.Add(Me.Name4)
        Me.Controls.Add(Me.Name3)
        Me.Controls.Add(Me.Name2)
        Me.Controls.Add(Me.Name1)
        Me.Controls.Add(Me.Datum4)
        Me.Controls.Add(Me.Datum3)
        Me.Controls.Add(Me.Datum2)
        Me.Controls.Add(Me.Datum1)
        Me.Controls.Add(Me.Index4)
        Me.Controls.Add(Me.Index3)
        Me.Controls.Add(Me.Index2)
        Me.Controls.Add(Me.Index1)
        Me.Controls.Add(Me.Schliessen)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Überschrift4)
        Me.Controls.Add(Me.Überschrift3)
        Me.Controls.Add(Me.Überschrift2)
        Me.Controls.Add(Me.Überschrift1)
        Me.Name = "Config"
        CType(Me.Index1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Index2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Index3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Index4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datum3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datum4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Name1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Name2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Name3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Name4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Change1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Change2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Change3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Change4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iMaxRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Überschrift1 As System.Windows.Forms.Label
    Friend WithEvents Überschrift2 As System.Windows.Forms.Label
    Friend WithEvents Überschrift3 As System.Windows.Forms.Label
    Friend WithEvents Überschrift4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Schliessen As System.Windows.Forms.Button
    Friend WithEvents Index1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Index2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Index3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Index4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Datum1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Datum2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Datum3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Datum4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Name1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Name2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Name3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Name4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Change1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Change2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Change3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Change4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents iMaxRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtKurz As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents bInsertOrder As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtÜberschrift1 As System.Windows.Forms.TextBox
    Friend WithEvents txtÜberschrift2 As System.Windows.Forms.TextBox
    Friend WithEvents txtÜberschrift3 As System.Windows.Forms.TextBox
    Friend WithEvents txtÜberschrift4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
