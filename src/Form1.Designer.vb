<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.bezeichnung = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.datum = New System.Windows.Forms.TextBox()
        Me.auswahl = New System.Windows.Forms.ComboBox()
        Me.DatensatzBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrainDataSet11 = New Global.brainhelp.brainDataSet1()
        Me.DatensatzBindingSource4 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrainDataSet3 = New Global.brainhelp.brainDataSet3()
        Me.BrainDataSet = New Global.brainhelp.brainDataSet()
        Me.DatensatzBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DatensatzTableAdapter = New Global.brainhelp.brainDataSetTableAdapters.DatensatzTableAdapter()
        Me.BrainDataSet1 = New Global.brainhelp.brainDataSet()
        Me.DatensatzBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DatensatzTableAdapter1 = New Global.brainhelp.brainDataSet1TableAdapters.DatensatzTableAdapter()
        Me.BrainDataSet2 = New Global.brainhelp.brainDataSet2()
        Me.DatensatzBindingSource3 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DatensatzTableAdapter2 = New Global.brainhelp.brainDataSet2TableAdapters.DatensatzTableAdapter()
        Me.DatensatzTableAdapter3 = New Global.brainhelp.brainDataSet3TableAdapters.DatensatzTableAdapter()
        Me.BrainDataSet4 = New Global.brainhelp.brainDataSet4()
        Me.Datensatz1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Datensatz1TableAdapter = New Global.brainhelp.brainDataSet4TableAdapters.Datensatz1TableAdapter()
        Me.BrainDataSet5 = New Global.brainhelp.brainDataSet5()
        Me.Datensatz1BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Datensatz1TableAdapter1 = New Global.brainhelp.brainDataSet5TableAdapters.Datensatz1TableAdapter()
        Me.BrainDataSet6 = New Global.brainhelp.brainDataSet6()
        Me.Datensatz1BindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Datensatz1TableAdapter2 = New Global.brainhelp.brainDataSet6TableAdapters.Datensatz1TableAdapter()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.beschreibung = New System.Windows.Forms.RichTextBox()
        Me.textmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LeerenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrößerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KleinerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.eintragauswahl = New System.Windows.Forms.ListBox()
        Me.P = New System.Windows.Forms.ComboBox()
        CType(Me.DatensatzBindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrainDataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatensatzBindingSource4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrainDataSet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrainDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatensatzBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrainDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatensatzBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrainDataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatensatzBindingSource3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrainDataSet4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datensatz1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrainDataSet5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datensatz1BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrainDataSet6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datensatz1BindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textmenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'bezeichnung
        '
        Me.bezeichnung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bezeichnung.Location = New System.Drawing.Point(65, 6)
        Me.bezeichnung.Name = "bezeichnung"
        Me.bezeichnung.Size = New System.Drawing.Size(377, 20)
        Me.bezeichnung.TabIndex = 0
        Me.bezeichnung.Text = "Bezeichnung eingeben"
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(2, 182)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "Immer offen halten"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(185, 176)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Speichern"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'datum
        '
        Me.datum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.datum.Location = New System.Drawing.Point(448, 6)
        Me.datum.Name = "datum"
        Me.datum.Size = New System.Drawing.Size(68, 20)
        Me.datum.TabIndex = 8
        '
        'auswahl
        '
        Me.auswahl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.auswahl.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.DatensatzBindingSource2, "Bezeichnung", True))
        Me.auswahl.FormattingEnabled = True
        Me.auswahl.Location = New System.Drawing.Point(2, 409)
        Me.auswahl.Name = "auswahl"
        Me.auswahl.Size = New System.Drawing.Size(515, 21)
        Me.auswahl.TabIndex = 9
        '
        'DatensatzBindingSource2
        '
        Me.DatensatzBindingSource2.DataMember = "Datensatz"
        Me.DatensatzBindingSource2.DataSource = Me.BrainDataSet11
        '
        'BrainDataSet11
        '
        Me.BrainDataSet11.DataSetName = "brainDataSet1"
        Me.BrainDataSet11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DatensatzBindingSource4
        '
        Me.DatensatzBindingSource4.DataMember = "Datensatz"
        Me.DatensatzBindingSource4.DataSource = Me.BrainDataSet3
        '
        'BrainDataSet3
        '
        Me.BrainDataSet3.DataSetName = "brainDataSet3"
        Me.BrainDataSet3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BrainDataSet
        '
        Me.BrainDataSet.DataSetName = "brainDataSet"
        Me.BrainDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DatensatzBindingSource
        '
        Me.DatensatzBindingSource.DataMember = "Datensatz"
        Me.DatensatzBindingSource.DataSource = Me.BrainDataSet
        '
        'DatensatzTableAdapter
        '
        Me.DatensatzTableAdapter.ClearBeforeFill = True
        '
        'BrainDataSet1
        '
        Me.BrainDataSet1.DataSetName = "brainDataSet"
        Me.BrainDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DatensatzBindingSource1
        '
        Me.DatensatzBindingSource1.DataMember = "Datensatz"
        Me.DatensatzBindingSource1.DataSource = Me.BrainDataSet1
        '
        'DatensatzTableAdapter1
        '
        Me.DatensatzTableAdapter1.ClearBeforeFill = True
        '
        'BrainDataSet2
        '
        Me.BrainDataSet2.DataSetName = "brainDataSet2"
        Me.BrainDataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DatensatzBindingSource3
        '
        Me.DatensatzBindingSource3.DataMember = "Datensatz"
        Me.DatensatzBindingSource3.DataSource = Me.BrainDataSet2
        '
        'DatensatzTableAdapter2
        '
        Me.DatensatzTableAdapter2.ClearBeforeFill = True
        '
        'DatensatzTableAdapter3
        '
        Me.DatensatzTableAdapter3.ClearBeforeFill = True
        '
        'BrainDataSet4
        '
        Me.BrainDataSet4.DataSetName = "brainDataSet4"
        Me.BrainDataSet4.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Datensatz1BindingSource
        '
        Me.Datensatz1BindingSource.DataMember = "Datensatz1"
        Me.Datensatz1BindingSource.DataSource = Me.BrainDataSet4
        '
        'Datensatz1TableAdapter
        '
        Me.Datensatz1TableAdapter.ClearBeforeFill = True
        '
        'BrainDataSet5
        '
        Me.BrainDataSet5.DataSetName = "brainDataSet5"
        Me.BrainDataSet5.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Datensatz1BindingSource1
        '
        Me.Datensatz1BindingSource1.DataMember = "Datensatz1"
        Me.Datensatz1BindingSource1.DataSource = Me.BrainDataSet5
        '
        'Datensatz1TableAdapter1
        '
        Me.Datensatz1TableAdapter1.ClearBeforeFill = True
        '
        'BrainDataSet6
        '
        Me.BrainDataSet6.DataSetName = "brainDataSet6"
        Me.BrainDataSet6.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Datensatz1BindingSource2
        '
        Me.Datensatz1BindingSource2.DataMember = "Datensatz1"
        Me.Datensatz1BindingSource2.DataSource = Me.BrainDataSet6
        '
        'Datensatz1TableAdapter2
        '
        Me.Datensatz1TableAdapter2.ClearBeforeFill = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(266, 176)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 13
        Me.Button4.Text = "Update"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.Location = New System.Drawing.Point(347, 176)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 15
        Me.Button6.Text = "Löschen"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'beschreibung
        '
        Me.beschreibung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.beschreibung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.beschreibung.ContextMenuStrip = Me.textmenu
        Me.beschreibung.Location = New System.Drawing.Point(196, 32)
        Me.beschreibung.Name = "beschreibung"
        Me.beschreibung.Size = New System.Drawing.Size(320, 135)
        Me.beschreibung.TabIndex = 16
        Me.beschreibung.Text = ""
        '
        'textmenu
        '
        Me.textmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LeerenToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.GrößerToolStripMenuItem, Me.KleinerToolStripMenuItem})
        Me.textmenu.Name = "textmenu"
        Me.textmenu.Size = New System.Drawing.Size(119, 92)
        '
        'LeerenToolStripMenuItem
        '
        Me.LeerenToolStripMenuItem.Name = "LeerenToolStripMenuItem"
        Me.LeerenToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.LeerenToolStripMenuItem.Text = "Leeren"
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Enabled = False
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.DruckenToolStripMenuItem.Text = "Drucken"
        '
        'GrößerToolStripMenuItem
        '
        Me.GrößerToolStripMenuItem.Enabled = False
        Me.GrößerToolStripMenuItem.Name = "GrößerToolStripMenuItem"
        Me.GrößerToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.GrößerToolStripMenuItem.Text = "Größer"
        '
        'KleinerToolStripMenuItem
        '
        Me.KleinerToolStripMenuItem.Enabled = False
        Me.KleinerToolStripMenuItem.Name = "KleinerToolStripMenuItem"
        Me.KleinerToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.KleinerToolStripMenuItem.Text = "Kleiner"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'eintragauswahl
        '
        Me.eintragauswahl.FormattingEnabled = True
        Me.eintragauswahl.Location = New System.Drawing.Point(2, 32)
        Me.eintragauswahl.Name = "eintragauswahl"
        Me.eintragauswahl.ScrollAlwaysVisible = True
        Me.eintragauswahl.Size = New System.Drawing.Size(188, 134)
        Me.eintragauswahl.TabIndex = 17
        '
        'P
        '
        Me.P.FormattingEnabled = True
        Me.P.Items.AddRange(New Object() {"High", "Medium", "Low", "Open", "Finish"})
        Me.P.Location = New System.Drawing.Point(2, 5)
        Me.P.Name = "P"
        Me.P.Size = New System.Drawing.Size(59, 21)
        Me.P.TabIndex = 18
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 207)
        Me.Controls.Add(Me.P)
        Me.Controls.Add(Me.eintragauswahl)
        Me.Controls.Add(Me.beschreibung)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.auswahl)
        Me.Controls.Add(Me.datum)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.bezeichnung)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "BrainHelper"
        CType(Me.DatensatzBindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrainDataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatensatzBindingSource4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrainDataSet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrainDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatensatzBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrainDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatensatzBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrainDataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatensatzBindingSource3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrainDataSet4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datensatz1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrainDataSet5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datensatz1BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrainDataSet6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datensatz1BindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.textmenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents datum As System.Windows.Forms.TextBox
    Friend WithEvents auswahl As System.Windows.Forms.ComboBox
    Friend WithEvents BrainDataSet As brainDataSet
    Friend WithEvents DatensatzBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DatensatzTableAdapter As brainhelp.brainDataSetTableAdapters.DatensatzTableAdapter
    Friend WithEvents BrainDataSet1 As brainDataSet
    Friend WithEvents DatensatzBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents BrainDataSet11 As brainDataSet1
    Friend WithEvents DatensatzBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents DatensatzTableAdapter1 As brainhelp.brainDataSet1TableAdapters.DatensatzTableAdapter
    Friend WithEvents BrainDataSet2 As brainDataSet2
    Friend WithEvents DatensatzBindingSource3 As System.Windows.Forms.BindingSource
    Friend WithEvents DatensatzTableAdapter2 As brainhelp.brainDataSet2TableAdapters.DatensatzTableAdapter
    Friend WithEvents BrainDataSet3 As brainDataSet3
    Friend WithEvents DatensatzBindingSource4 As System.Windows.Forms.BindingSource
    Friend WithEvents DatensatzTableAdapter3 As brainhelp.brainDataSet3TableAdapters.DatensatzTableAdapter
    Friend WithEvents BrainDataSet4 As brainDataSet4
    Friend WithEvents Datensatz1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Datensatz1TableAdapter As brainhelp.brainDataSet4TableAdapters.Datensatz1TableAdapter
    Friend WithEvents BrainDataSet5 As brainDataSet5
    Friend WithEvents Datensatz1BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Datensatz1TableAdapter1 As brainhelp.brainDataSet5TableAdapters.Datensatz1TableAdapter
    Friend WithEvents BrainDataSet6 As brainDataSet6
    Friend WithEvents Datensatz1BindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents Datensatz1TableAdapter2 As brainhelp.brainDataSet6TableAdapters.Datensatz1TableAdapter
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents beschreibung As System.Windows.Forms.RichTextBox
    Friend WithEvents textmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LeerenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents GrößerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KleinerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eintragauswahl As System.Windows.Forms.ListBox
    Friend WithEvents P As System.Windows.Forms.ComboBox

End Class
