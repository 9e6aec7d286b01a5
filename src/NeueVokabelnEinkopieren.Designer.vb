<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NeueVokabelnEinkopieren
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NeueVokabelnEinkopieren))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.dgvNew_Vokabeln = New System.Windows.Forms.DataGridView()
        Me.cmbWortart = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.WortartBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VokabellisteDataSet = New Englisch_Vokabel_Lernprogramm.VokabellisteDataSet()
        Me.txtEnglisch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtDeutsch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtHinweis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numIndex = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numColumn = New System.Windows.Forms.NumericUpDown()
        Me.btnEinfügen = New System.Windows.Forms.Button()
        Me.WortartTableAdapter = New Englisch_Vokabel_Lernprogramm.VokabellisteDataSetTableAdapters.WortartTableAdapter()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvNew_Vokabeln, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WortartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VokabellisteDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel.SuspendLayout()
        CType(Me.numIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(436, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'dgvNew_Vokabeln
        '
        Me.dgvNew_Vokabeln.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvNew_Vokabeln.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cmbWortart, Me.txtEnglisch, Me.txtDeutsch, Me.txtHinweis})
        Me.dgvNew_Vokabeln.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvNew_Vokabeln.Location = New System.Drawing.Point(0, 0)
        Me.dgvNew_Vokabeln.Name = "dgvNew_Vokabeln"
        Me.dgvNew_Vokabeln.ReadOnly = True
        Me.dgvNew_Vokabeln.Size = New System.Drawing.Size(594, 235)
        Me.dgvNew_Vokabeln.TabIndex = 2
        '
        'cmbWortart
        '
        Me.cmbWortart.DataSource = Me.WortartBindingSource
        Me.cmbWortart.DisplayMember = "Wortart"
        Me.cmbWortart.HeaderText = "Wortart"
        Me.cmbWortart.Name = "cmbWortart"
        Me.cmbWortart.ReadOnly = True
        Me.cmbWortart.ValueMember = "Wortart_ID"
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
        'txtEnglisch
        '
        Me.txtEnglisch.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.txtEnglisch.HeaderText = "Englisch"
        Me.txtEnglisch.MaxInputLength = 50
        Me.txtEnglisch.Name = "txtEnglisch"
        Me.txtEnglisch.ReadOnly = True
        '
        'txtDeutsch
        '
        Me.txtDeutsch.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.txtDeutsch.HeaderText = "Deutsch"
        Me.txtDeutsch.MaxInputLength = 50
        Me.txtDeutsch.Name = "txtDeutsch"
        Me.txtDeutsch.ReadOnly = True
        '
        'txtHinweis
        '
        Me.txtHinweis.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.txtHinweis.FillWeight = 50.0!
        Me.txtHinweis.HeaderText = "Hinweis"
        Me.txtHinweis.MaxInputLength = 50
        Me.txtHinweis.Name = "txtHinweis"
        Me.txtHinweis.ReadOnly = True
        '
        'Panel
        '
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.Label2)
        Me.Panel.Controls.Add(Me.numIndex)
        Me.Panel.Controls.Add(Me.Label1)
        Me.Panel.Controls.Add(Me.numColumn)
        Me.Panel.Controls.Add(Me.btnEinfügen)
        Me.Panel.Location = New System.Drawing.Point(206, 244)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(182, 59)
        Me.Panel.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(94, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Index:"
        '
        'numIndex
        '
        Me.numIndex.Location = New System.Drawing.Point(136, 3)
        Me.numIndex.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numIndex.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIndex.Name = "numIndex"
        Me.numIndex.Size = New System.Drawing.Size(33, 20)
        Me.numIndex.TabIndex = 5
        Me.numIndex.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Spalten:"
        '
        'numColumn
        '
        Me.numColumn.Location = New System.Drawing.Point(55, 3)
        Me.numColumn.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numColumn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numColumn.Name = "numColumn"
        Me.numColumn.Size = New System.Drawing.Size(33, 20)
        Me.numColumn.TabIndex = 2
        Me.numColumn.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'btnEinfügen
        '
        Me.btnEinfügen.Location = New System.Drawing.Point(55, 31)
        Me.btnEinfügen.Name = "btnEinfügen"
        Me.btnEinfügen.Size = New System.Drawing.Size(75, 23)
        Me.btnEinfügen.TabIndex = 4
        Me.btnEinfügen.Text = "Einfügen"
        Me.btnEinfügen.UseVisualStyleBackColor = True
        '
        'WortartTableAdapter
        '
        Me.WortartTableAdapter.ClearBeforeFill = True
        '
        'NeueVokabelnEinkopieren
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(594, 315)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.dgvNew_Vokabeln)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NeueVokabelnEinkopieren"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Neue Vokabeln einkopieren"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvNew_Vokabeln, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WortartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VokabellisteDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.numIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColumn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents dgvNew_Vokabeln As System.Windows.Forms.DataGridView
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numIndex As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numColumn As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnEinfügen As System.Windows.Forms.Button
    Friend WithEvents VokabellisteDataSet As Englisch_Vokabel_Lernprogramm.VokabellisteDataSet
    Friend WithEvents WortartBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WortartTableAdapter As Englisch_Vokabel_Lernprogramm.VokabellisteDataSetTableAdapters.WortartTableAdapter
    Friend WithEvents cmbWortart As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents txtEnglisch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtDeutsch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtHinweis As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
