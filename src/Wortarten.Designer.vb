<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wortarten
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Wortarten))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.dgvWortart = New System.Windows.Forms.DataGridView()
        Me.WortartBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VokabellisteDataSet = New Englisch_Vokabel_Lernprogramm.VokabellisteDataSet()
        Me.WortartTableAdapter = New Englisch_Vokabel_Lernprogramm.VokabellisteDataSetTableAdapters.WortartTableAdapter()
        Me.WortartDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvWortart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WortartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VokabellisteDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(12, 285)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(85, 285)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'dgvWortart
        '
        Me.dgvWortart.AllowUserToAddRows = False
        Me.dgvWortart.AllowUserToDeleteRows = False
        Me.dgvWortart.AutoGenerateColumns = False
        Me.dgvWortart.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvWortart.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.WortartDataGridViewTextBoxColumn})
        Me.dgvWortart.DataSource = Me.WortartBindingSource
        Me.dgvWortart.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvWortart.Location = New System.Drawing.Point(0, 0)
        Me.dgvWortart.Name = "dgvWortart"
        Me.dgvWortart.ShowCellToolTips = False
        Me.dgvWortart.Size = New System.Drawing.Size(164, 279)
        Me.dgvWortart.TabIndex = 2
        '
        'WortartBindingSource
        '
        Me.WortartBindingSource.DataMember = "Wortart"
        Me.WortartBindingSource.DataSource = Me.VokabellisteDataSet
        '
        'VokabellisteDataSet
        '
        Me.VokabellisteDataSet.DataSetName = "VokabellisteDataSet"
        Me.VokabellisteDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'WortartTableAdapter
        '
        Me.WortartTableAdapter.ClearBeforeFill = True
        '
        'WortartDataGridViewTextBoxColumn
        '
        Me.WortartDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.WortartDataGridViewTextBoxColumn.DataPropertyName = "Wortart"
        Me.WortartDataGridViewTextBoxColumn.FillWeight = 200.0!
        Me.WortartDataGridViewTextBoxColumn.HeaderText = "Wortart"
        Me.WortartDataGridViewTextBoxColumn.MaxInputLength = 50
        Me.WortartDataGridViewTextBoxColumn.Name = "WortartDataGridViewTextBoxColumn"
        '
        'Wortarten
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(164, 315)
        Me.Controls.Add(Me.dgvWortart)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wortarten"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wortarten"
        CType(Me.dgvWortart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WortartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VokabellisteDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents dgvWortart As System.Windows.Forms.DataGridView
    Friend WithEvents VokabellisteDataSet As Englisch_Vokabel_Lernprogramm.VokabellisteDataSet
    Friend WithEvents WortartBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WortartTableAdapter As Englisch_Vokabel_Lernprogramm.VokabellisteDataSetTableAdapters.WortartTableAdapter
    Friend WithEvents WortartDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
