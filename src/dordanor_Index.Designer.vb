<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dordanor_Index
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dordanor_Index))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtProjekt = New System.Windows.Forms.Label()
        Me.txtAnlage = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSeite = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCheckSeite = New System.Windows.Forms.Button()
        Me.btnConfig = New System.Windows.Forms.Button()
        Me.strIndex = New System.Windows.Forms.TextBox()
        Me.strText = New System.Windows.Forms.TextBox()
        Me.strDatum = New System.Windows.Forms.TextBox()
        Me.strName = New System.Windows.Forms.TextBox()
        Me.lblÜberschrift4 = New System.Windows.Forms.Label()
        Me.lblÜberschrift3 = New System.Windows.Forms.Label()
        Me.lblÜberschrift2 = New System.Windows.Forms.Label()
        Me.lblÜberschrift1 = New System.Windows.Forms.Label()
        Me.btnAddIndex = New System.Windows.Forms.Button()
        Me.lstView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txtProjekt
        '
        resources.ApplyResources(Me.txtProjekt, "txtProjekt")
        Me.txtProjekt.Name = "txtProjekt"
        '
        'txtAnlage
        '
        resources.ApplyResources(Me.txtAnlage, "txtAnlage")
        Me.txtAnlage.Name = "txtAnlage"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'txtSeite
        '
        resources.ApplyResources(Me.txtSeite, "txtSeite")
        Me.txtSeite.Name = "txtSeite"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'btnCheckSeite
        '
        resources.ApplyResources(Me.btnCheckSeite, "btnCheckSeite")
        Me.btnCheckSeite.Name = "btnCheckSeite"
        Me.btnCheckSeite.UseVisualStyleBackColor = True
        '
        'btnConfig
        '
        resources.ApplyResources(Me.btnConfig, "btnConfig")
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.UseVisualStyleBackColor = True
        '
        'strIndex
        '
        resources.ApplyResources(Me.strIndex, "strIndex")
        Me.strIndex.Name = "strIndex"
        '
        'strText
        '
        resources.ApplyResources(Me.strText, "strText")
        Me.strText.Name = "strText"
        '
        'strDatum
        '
        resources.ApplyResources(Me.strDatum, "strDatum")
        Me.strDatum.Name = "strDatum"
        '
        'strName
        '
        resources.ApplyResources(Me.strName, "strName")
        Me.strName.Name = "strName"
        '
        'lblÜberschrift4
        '
        resources.ApplyResources(Me.lblÜberschrift4, "lblÜberschrift4")
        Me.lblÜberschrift4.Name = "lblÜberschrift4"
        '
        'lblÜberschrift3
        '
        resources.ApplyResources(Me.lblÜberschrift3, "lblÜberschrift3")
        Me.lblÜberschrift3.Name = "lblÜberschrift3"
        '
        'lblÜberschrift2
        '
        resources.ApplyResources(Me.lblÜberschrift2, "lblÜberschrift2")
        Me.lblÜberschrift2.Name = "lblÜberschrift2"
        '
        'lblÜberschrift1
        '
        resources.ApplyResources(Me.lblÜberschrift1, "lblÜberschrift1")
        Me.lblÜberschrift1.Name = "lblÜberschrift1"
        '
        'btnAddIndex
        '
        resources.ApplyResources(Me.btnAddIndex, "btnAddIndex")
        Me.btnAddIndex.Name = "btnAddIndex"
        Me.btnAddIndex.UseVisualStyleBackColor = True
        '
        'lstView
        '
        Me.lstView.Activation = System.Windows.Forms.ItemActivation.OneClick
        resources.ApplyResources(Me.lstView, "lstView")
        Me.lstView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstView.FullRowSelect = True
        Me.lstView.GridLines = True
        Me.lstView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstView.Name = "lstView"
        Me.lstView.TabStop = False
        Me.lstView.UseCompatibleStateImageBehavior = False
        Me.lstView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'ColumnHeader4
        '
        resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
        '
        'btnAbout
        '
        resources.ApplyResources(Me.btnAbout, "btnAbout")
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'dordanor_Index
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.lstView)
        Me.Controls.Add(Me.btnAddIndex)
        Me.Controls.Add(Me.lblÜberschrift4)
        Me.Controls.Add(Me.lblÜberschrift3)
        Me.Controls.Add(Me.lblÜberschrift2)
        Me.Controls.Add(Me.lblÜberschrift1)
        Me.Controls.Add(Me.strName)
        Me.Controls.Add(Me.strDatum)
        Me.Controls.Add(Me.strText)
        Me.Controls.Add(Me.strIndex)
        Me.Controls.Add(Me.btnConfig)
        Me.Controls.Add(Me.btnCheckSeite)
        Me.Controls.Add(Me.txtSeite)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtAnlage)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtProjekt)
        Me.Controls.Add(Me.Label1)
        Me.Name = "dordanor_Index"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProjekt As System.Windows.Forms.Label
    Friend WithEvents txtAnlage As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSeite As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCheckSeite As System.Windows.Forms.Button
    Friend WithEvents btnConfig As System.Windows.Forms.Button
    Friend WithEvents strIndex As System.Windows.Forms.TextBox
    Friend WithEvents strText As System.Windows.Forms.TextBox
    Friend WithEvents strDatum As System.Windows.Forms.TextBox
    Friend WithEvents strName As System.Windows.Forms.TextBox
    Friend WithEvents lblÜberschrift4 As System.Windows.Forms.Label
    Friend WithEvents lblÜberschrift3 As System.Windows.Forms.Label
    Friend WithEvents lblÜberschrift2 As System.Windows.Forms.Label
    Friend WithEvents lblÜberschrift1 As System.Windows.Forms.Label
    Friend WithEvents btnAddIndex As System.Windows.Forms.Button
    Friend WithEvents lstView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button

End Class
