<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Vokabelliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Vokabelliste))
        Me.btnSpeichern = New System.Windows.Forms.Button()
        Me.btnEinkopieren = New System.Windows.Forms.Button()
        Me.dgvVokabeln = New System.Windows.Forms.DataGridView()
        Me.cmbWortart = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.WortartBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VokabellisteDataSet = New Englisch_Vokabel_Lernprogramm.VokabellisteDataSet()
        Me.EnglischDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeutschDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HinweisDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fach_EnDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fach_DeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Datum_letzte_Abfrage_EnDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Datum_letzte_Abfrage_DeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Wdh_EnDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Wdh_DeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VokabelnBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VokabelnTableAdapter = New Englisch_Vokabel_Lernprogramm.VokabellisteDataSetTableAdapters.VokabelnTableAdapter()
        Me.WortartTableAdapter = New Englisch_Vokabel_Lernprogramm.VokabellisteDataSetTableAdapters.WortartTableAdapter()
        CType(Me.dgvVokabeln, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WortartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VokabellisteDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VokabelnBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Location = New System.Drawing.Point(12, 445)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(100, 23)
        Me.btnSpeichern.TabIndex = 1
        Me.btnSpeichern.Text = "Speichern"
        Me.btnSpeichern.UseVisualStyleBackColor = True
        '
        'btnEinkopieren
        '
        Me.btnEinkopieren.Location = New System.Drawing.Point(118, 445)
        Me.btnEinkopieren.Name = "btnEinkopieren"
        Me.btnEinkopieren.Size = New System.Drawing.Size(160, 23)
        Me.btnEinkopieren.TabIndex = 2
        Me.btnEinkopieren.Text = "Neue Vokabeln einkopieren"
        Me.btnEinkopieren.UseVisualStyleBackColor = True
        '
        'dgvVokabeln
        '
        Me.dgvVokabeln.AllowUserToAddRows = False
        Me.dgvVokabeln.AutoGenerateColumns = False
        Me.dgvVokabeln.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVokabeln.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cmbWortart, Me.EnglischDataGridViewTextBoxColumn, Me.DeutschDataGridViewTextBoxColumn, Me.HinweisDataGridViewTextBoxColumn, Me.Fach_EnDataGridViewTextBoxColumn, Me.Fach_DeDataGridViewTextBoxColumn, Me.Datum_letzte_Abfrage_EnDataGridViewTextBoxColumn, Me.Datum_letzte_Abfrage_DeDataGridViewTextBoxColumn, Me.Wdh_EnDataGridViewTextBoxColumn, Me.Wdh_DeDataGridViewTextBoxColumn})
        Me.dgvVokabeln.DataSource = Me.VokabelnBindingSource
        Me.dgvVokabeln.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvVokabeln.Location = New System.Drawing.Point(0, 0)
        Me.dgvVokabeln.Name = "dgvVokabeln"
        Me.dgvVokabeln.Size = New System.Drawing.Size(884, 435)
        Me.dgvVokabeln.TabIndex = 0
        '
        'cmbWortart
        '
        Me.cmbWortart.DataPropertyName = "Wortart_ID"
        Me.cmbWortart.DataSource = Me.WortartBindingSource
        Me.cmbWortart.DisplayMember = "Wortart"
        Me.cmbWortart.HeaderText = "Wortart"
        Me.cmbWortart.Name = "cmbWortart"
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
        'EnglischDataGridViewTextBoxColumn
        '
        Me.EnglischDataGridViewTextBoxColumn.DataPropertyName = "Englisch"
        Me.EnglischDataGridViewTextBoxColumn.HeaderText = "Englisch"
        Me.EnglischDataGridViewTextBoxColumn.MaxInputLength = 50
        Me.EnglischDataGridViewTextBoxColumn.Name = "EnglischDataGridViewTextBoxColumn"
        Me.EnglischDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'DeutschDataGridViewTextBoxColumn
        '
        Me.DeutschDataGridViewTextBoxColumn.DataPropertyName = "Deutsch"
        Me.DeutschDataGridViewTextBoxColumn.HeaderText = "Deutsch"
        Me.DeutschDataGridViewTextBoxColumn.MaxInputLength = 50
        Me.DeutschDataGridViewTextBoxColumn.Name = "DeutschDataGridViewTextBoxColumn"
        Me.DeutschDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'HinweisDataGridViewTextBoxColumn
        '
        Me.HinweisDataGridViewTextBoxColumn.DataPropertyName = "Hinweis"
        Me.HinweisDataGridViewTextBoxColumn.HeaderText = "Hinweis"
        Me.HinweisDataGridViewTextBoxColumn.MaxInputLength = 50
        Me.HinweisDataGridViewTextBoxColumn.Name = "HinweisDataGridViewTextBoxColumn"
        Me.HinweisDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'Fach_EnDataGridViewTextBoxColumn
        '
        Me.Fach_EnDataGridViewTextBoxColumn.DataPropertyName = "Fach_En"
        Me.Fach_EnDataGridViewTextBoxColumn.HeaderText = "Fach En"
        Me.Fach_EnDataGridViewTextBoxColumn.MaxInputLength = 1
        Me.Fach_EnDataGridViewTextBoxColumn.Name = "Fach_EnDataGridViewTextBoxColumn"
        Me.Fach_EnDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        '
        'Fach_DeDataGridViewTextBoxColumn
        '
        Me.Fach_DeDataGridViewTextBoxColumn.DataPropertyName = "Fach_De"
        Me.Fach_DeDataGridViewTextBoxColumn.HeaderText = "Fach De"
        Me.Fach_DeDataGridViewTextBoxColumn.MaxInputLength = 1
        Me.Fach_DeDataGridViewTextBoxColumn.Name = "Fach_DeDataGridViewTextBoxColumn"
        Me.Fach_DeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        '
        'Datum_letzte_Abfrage_EnDataGridViewTextBoxColumn
        '
        Me.Datum_letzte_Abfrage_EnDataGridViewTextBoxColumn.DataPropertyName = "Datum_letzte_Abfrage_En"
        Me.Datum_letzte_Abfrage_EnDataGridViewTextBoxColumn.HeaderText = "letzte Abfrage En"
        Me.Datum_letzte_Abfrage_EnDataGridViewTextBoxColumn.Name = "Datum_letzte_Abfrage_EnDataGridViewTextBoxColumn"
        Me.Datum_letzte_Abfrage_EnDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        '
        'Datum_letzte_Abfrage_DeDataGridViewTextBoxColumn
        '
        Me.Datum_letzte_Abfrage_DeDataGridViewTextBoxColumn.DataPropertyName = "Datum_letzte_Abfrage_De"
        Me.Datum_letzte_Abfrage_DeDataGridViewTextBoxColumn.HeaderText = "letzte Abfrage De"
        Me.Datum_letzte_Abfrage_DeDataGridViewTextBoxColumn.Name = "Datum_letzte_Abfrage_DeDataGridViewTextBoxColumn"
        Me.Datum_letzte_Abfrage_DeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        '
        'Wdh_EnDataGridViewTextBoxColumn
        '
        Me.Wdh_EnDataGridViewTextBoxColumn.DataPropertyName = "Wdh_En"
        Me.Wdh_EnDataGridViewTextBoxColumn.HeaderText = "Wdh En"
        Me.Wdh_EnDataGridViewTextBoxColumn.MaxInputLength = 1
        Me.Wdh_EnDataGridViewTextBoxColumn.Name = "Wdh_EnDataGridViewTextBoxColumn"
        Me.Wdh_EnDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        '
        'Wdh_DeDataGridViewTextBoxColumn
        '
        Me.Wdh_DeDataGridViewTextBoxColumn.DataPropertyName = "Wdh_De"
        Me.Wdh_DeDataGridViewTextBoxColumn.HeaderText = "Wdh De"
        Me.Wdh_DeDataGridViewTextBoxColumn.MaxInputLength = 1
        Me.Wdh_DeDataGridViewTextBoxColumn.Name = "Wdh_DeDataGridViewTextBoxColumn"
        Me.Wdh_DeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        '
        'VokabelnBindingSource
        '
        Me.VokabelnBindingSource.DataMember = "Vokabeln"
        Me.VokabelnBindingSource.DataSource = Me.VokabellisteDataSet
        '
        'VokabelnTableAdapter
        '
        Me.VokabelnTableAdapter.ClearBeforeFill = True
        '
        'WortartTableAdapter
        '
        Me.WortartTableAdapter.ClearBeforeFill = True
        '
        'Vokabelliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 480)
        Me.Controls.Add(Me.dgvVokabeln)
        Me.Controls.Add(Me.btnEinkopieren)
        Me.Controls.Add(Me.btnSpeichern)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Vokabelliste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vokabelliste"
        CType(Me.dgvVokabeln, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WortartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VokabellisteDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VokabelnBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents btnEinkopieren As System.Windows.Forms.Button
    Friend WithEvents dgvVokabeln As System.Windows.Forms.DataGridView
    Friend WithEvents VokabellisteDataSet As Englisch_Vokabel_Lernprogramm.VokabellisteDataSet
    Friend WithEvents WortartBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VokabelnBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VokabelnTableAdapter As Englisch_Vokabel_Lernprogramm.VokabellisteDataSetTableAdapters.VokabelnTableAdapter
    Friend WithEvents WortartTableAdapter As Englisch_Vokabel_Lernprogramm.VokabellisteDataSetTableAdapters.WortartTableAdapter
    Friend WithEvents cmbWortart As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents EnglischDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeutschDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HinweisDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fach_EnDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fach_DeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Datum_letzte_Abfrage_EnDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Datum_letzte_Abfrage_DeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Wdh_EnDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Wdh_DeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
