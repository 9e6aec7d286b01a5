<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Einstellungen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstellungen))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.cmb56 = New System.Windows.Forms.ComboBox
        Me.cmb45 = New System.Windows.Forms.ComboBox
        Me.cmb34 = New System.Windows.Forms.ComboBox
        Me.cmb23 = New System.Windows.Forms.ComboBox
        Me.cmb12 = New System.Windows.Forms.ComboBox
        Me.txt56 = New System.Windows.Forms.TextBox
        Me.txt45 = New System.Windows.Forms.TextBox
        Me.txt34 = New System.Windows.Forms.TextBox
        Me.txt23 = New System.Windows.Forms.TextBox
        Me.txt12 = New System.Windows.Forms.TextBox
        Me.lbl56 = New System.Windows.Forms.Label
        Me.lbl12 = New System.Windows.Forms.Label
        Me.lbl45 = New System.Windows.Forms.Label
        Me.lbl34 = New System.Windows.Forms.Label
        Me.lbl23 = New System.Windows.Forms.Label
        Me.txt01 = New System.Windows.Forms.TextBox
        Me.lbl01 = New System.Windows.Forms.Label
        Me.cmb01 = New System.Windows.Forms.ComboBox
        Me.btnStandart = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbFalsche_Vokabel = New System.Windows.Forms.ComboBox
        Me.cmbNicht_gewusst = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.numPaketgröße = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.numErinnerungsverspätung = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.numTimeout = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.numStartverzögerung = New System.Windows.Forms.NumericUpDown
        Me.ofdDatenbank = New System.Windows.Forms.OpenFileDialog
        Me.btnDatenbank = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cbDynPaketgröße = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cbAutostart = New System.Windows.Forms.CheckBox
        Me.cbSounds_abspielen = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtDatenbankdatei = New System.Windows.Forms.TextBox
        Me.rbAndere = New System.Windows.Forms.RadioButton
        Me.rbProgrammverzeichnis = New System.Windows.Forms.RadioButton
        Me.btnVerbindung = New System.Windows.Forms.Button
        Me.numAnwahlversuche = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.numPaketgröße, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numErinnerungsverspätung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStartverzögerung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.numAnwahlversuche, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(373, 402)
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
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.cmb56, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.cmb45, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cmb34, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cmb23, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cmb12, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txt56, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.txt45, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txt34, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txt23, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txt12, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl56, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl12, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl45, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl34, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl23, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txt01, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl01, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmb01, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(9, 22)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(205, 159)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'cmb56
        '
        Me.cmb56.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmb56.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb56.FormattingEnabled = True
        Me.cmb56.Items.AddRange(New Object() {"min", "h", "d", "m"})
        Me.cmb56.Location = New System.Drawing.Point(136, 134)
        Me.cmb56.Name = "cmb56"
        Me.cmb56.Size = New System.Drawing.Size(65, 21)
        Me.cmb56.TabIndex = 19
        '
        'cmb45
        '
        Me.cmb45.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmb45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb45.FormattingEnabled = True
        Me.cmb45.Items.AddRange(New Object() {"min", "h", "d", "m"})
        Me.cmb45.Location = New System.Drawing.Point(136, 108)
        Me.cmb45.Name = "cmb45"
        Me.cmb45.Size = New System.Drawing.Size(65, 21)
        Me.cmb45.TabIndex = 18
        '
        'cmb34
        '
        Me.cmb34.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmb34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb34.FormattingEnabled = True
        Me.cmb34.Items.AddRange(New Object() {"min", "h", "d", "m"})
        Me.cmb34.Location = New System.Drawing.Point(136, 82)
        Me.cmb34.Name = "cmb34"
        Me.cmb34.Size = New System.Drawing.Size(65, 21)
        Me.cmb34.TabIndex = 17
        '
        'cmb23
        '
        Me.cmb23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmb23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb23.FormattingEnabled = True
        Me.cmb23.Items.AddRange(New Object() {"min", "h", "d", "m"})
        Me.cmb23.Location = New System.Drawing.Point(136, 56)
        Me.cmb23.Name = "cmb23"
        Me.cmb23.Size = New System.Drawing.Size(65, 21)
        Me.cmb23.TabIndex = 16
        '
        'cmb12
        '
        Me.cmb12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmb12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb12.FormattingEnabled = True
        Me.cmb12.Items.AddRange(New Object() {"min", "h", "d", "m"})
        Me.cmb12.Location = New System.Drawing.Point(136, 30)
        Me.cmb12.Name = "cmb12"
        Me.cmb12.Size = New System.Drawing.Size(65, 21)
        Me.cmb12.TabIndex = 15
        '
        'txt56
        '
        Me.txt56.Location = New System.Drawing.Point(39, 134)
        Me.txt56.Name = "txt56"
        Me.txt56.Size = New System.Drawing.Size(83, 20)
        Me.txt56.TabIndex = 13
        '
        'txt45
        '
        Me.txt45.Location = New System.Drawing.Point(39, 108)
        Me.txt45.Name = "txt45"
        Me.txt45.Size = New System.Drawing.Size(83, 20)
        Me.txt45.TabIndex = 12
        '
        'txt34
        '
        Me.txt34.Location = New System.Drawing.Point(39, 82)
        Me.txt34.Name = "txt34"
        Me.txt34.Size = New System.Drawing.Size(83, 20)
        Me.txt34.TabIndex = 11
        '
        'txt23
        '
        Me.txt23.Location = New System.Drawing.Point(39, 56)
        Me.txt23.Name = "txt23"
        Me.txt23.Size = New System.Drawing.Size(83, 20)
        Me.txt23.TabIndex = 10
        '
        'txt12
        '
        Me.txt12.Location = New System.Drawing.Point(39, 30)
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(83, 20)
        Me.txt12.TabIndex = 9
        '
        'lbl56
        '
        Me.lbl56.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl56.AutoSize = True
        Me.lbl56.Location = New System.Drawing.Point(4, 138)
        Me.lbl56.Name = "lbl56"
        Me.lbl56.Size = New System.Drawing.Size(28, 13)
        Me.lbl56.TabIndex = 6
        Me.lbl56.Text = "6...7"
        '
        'lbl12
        '
        Me.lbl12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl12.AutoSize = True
        Me.lbl12.Location = New System.Drawing.Point(4, 33)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(28, 13)
        Me.lbl12.TabIndex = 7
        Me.lbl12.Text = "2...3"
        '
        'lbl45
        '
        Me.lbl45.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl45.AutoSize = True
        Me.lbl45.Location = New System.Drawing.Point(4, 111)
        Me.lbl45.Name = "lbl45"
        Me.lbl45.Size = New System.Drawing.Size(28, 13)
        Me.lbl45.TabIndex = 5
        Me.lbl45.Text = "5...6"
        '
        'lbl34
        '
        Me.lbl34.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl34.AutoSize = True
        Me.lbl34.Location = New System.Drawing.Point(4, 85)
        Me.lbl34.Name = "lbl34"
        Me.lbl34.Size = New System.Drawing.Size(28, 13)
        Me.lbl34.TabIndex = 3
        Me.lbl34.Text = "4...5"
        '
        'lbl23
        '
        Me.lbl23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl23.AutoSize = True
        Me.lbl23.Location = New System.Drawing.Point(4, 59)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.Size = New System.Drawing.Size(28, 13)
        Me.lbl23.TabIndex = 4
        Me.lbl23.Text = "3...4"
        '
        'txt01
        '
        Me.txt01.Location = New System.Drawing.Point(39, 4)
        Me.txt01.Name = "txt01"
        Me.txt01.Size = New System.Drawing.Size(83, 20)
        Me.txt01.TabIndex = 8
        '
        'lbl01
        '
        Me.lbl01.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl01.AutoSize = True
        Me.lbl01.Location = New System.Drawing.Point(4, 7)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(28, 13)
        Me.lbl01.TabIndex = 2
        Me.lbl01.Text = "1...2"
        '
        'cmb01
        '
        Me.cmb01.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmb01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb01.FormattingEnabled = True
        Me.cmb01.Items.AddRange(New Object() {"min", "h", "d", "m"})
        Me.cmb01.Location = New System.Drawing.Point(136, 4)
        Me.cmb01.Name = "cmb01"
        Me.cmb01.Size = New System.Drawing.Size(65, 21)
        Me.cmb01.TabIndex = 14
        '
        'btnStandart
        '
        Me.btnStandart.Location = New System.Drawing.Point(9, 187)
        Me.btnStandart.Name = "btnStandart"
        Me.btnStandart.Size = New System.Drawing.Size(205, 23)
        Me.btnStandart.TabIndex = 3
        Me.btnStandart.Text = "Standarteinstellungen"
        Me.btnStandart.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "falsche Eingabe:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmbFalsche_Vokabel
        '
        Me.cmbFalsche_Vokabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFalsche_Vokabel.FormattingEnabled = True
        Me.cmbFalsche_Vokabel.Items.AddRange(New Object() {"neuer Versuch ohne Wertung", "neuer Versuch mit Wertung", "kein neuer Versuch"})
        Me.cmbFalsche_Vokabel.Location = New System.Drawing.Point(98, 19)
        Me.cmbFalsche_Vokabel.Name = "cmbFalsche_Vokabel"
        Me.cmbFalsche_Vokabel.Size = New System.Drawing.Size(171, 21)
        Me.cmbFalsche_Vokabel.TabIndex = 5
        '
        'cmbNicht_gewusst
        '
        Me.cmbNicht_gewusst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNicht_gewusst.FormattingEnabled = True
        Me.cmbNicht_gewusst.Items.AddRange(New Object() {"Fach auf 0 setzen", "Fach nicht verändern"})
        Me.cmbNicht_gewusst.Location = New System.Drawing.Point(98, 46)
        Me.cmbNicht_gewusst.Name = "cmbNicht_gewusst"
        Me.cmbNicht_gewusst.Size = New System.Drawing.Size(171, 21)
        Me.cmbNicht_gewusst.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "nicht gewusst:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Paketgröße:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'numPaketgröße
        '
        Me.numPaketgröße.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numPaketgröße.Location = New System.Drawing.Point(98, 73)
        Me.numPaketgröße.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.numPaketgröße.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numPaketgröße.Name = "numPaketgröße"
        Me.numPaketgröße.Size = New System.Drawing.Size(68, 20)
        Me.numPaketgröße.TabIndex = 10
        Me.numPaketgröße.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(234, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Erinnerungsverspätung:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'numErinnerungsverspätung
        '
        Me.numErinnerungsverspätung.Location = New System.Drawing.Point(359, 17)
        Me.numErinnerungsverspätung.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numErinnerungsverspätung.Name = "numErinnerungsverspätung"
        Me.numErinnerungsverspätung.Size = New System.Drawing.Size(40, 20)
        Me.numErinnerungsverspätung.TabIndex = 13
        Me.numErinnerungsverspätung.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(405, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "min"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "SQL-Server Connect Timeout:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'numTimeout
        '
        Me.numTimeout.Location = New System.Drawing.Point(190, 20)
        Me.numTimeout.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numTimeout.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeout.Name = "numTimeout"
        Me.numTimeout.Size = New System.Drawing.Size(40, 20)
        Me.numTimeout.TabIndex = 16
        Me.numTimeout.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(236, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "sec"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "SQL Startverzögerung(bei Autostart):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(236, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "sec"
        '
        'numStartverzögerung
        '
        Me.numStartverzögerung.Location = New System.Drawing.Point(190, 46)
        Me.numStartverzögerung.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numStartverzögerung.Name = "numStartverzögerung"
        Me.numStartverzögerung.Size = New System.Drawing.Size(40, 20)
        Me.numStartverzögerung.TabIndex = 19
        '
        'ofdDatenbank
        '
        Me.ofdDatenbank.FileName = "OpenFileDialog1"
        '
        'btnDatenbank
        '
        Me.btnDatenbank.Location = New System.Drawing.Point(473, 42)
        Me.btnDatenbank.Name = "btnDatenbank"
        Me.btnDatenbank.Size = New System.Drawing.Size(24, 23)
        Me.btnDatenbank.TabIndex = 22
        Me.btnDatenbank.Text = "..."
        Me.btnDatenbank.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Controls.Add(Me.btnStandart)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(222, 233)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lernabstände"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.numAnwahlversuche)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.numTimeout)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.numStartverzögerung)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(240, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(279, 105)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SQL"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbDynPaketgröße)
        Me.GroupBox3.Controls.Add(Me.cmbFalsche_Vokabel)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cmbNicht_gewusst)
        Me.GroupBox3.Controls.Add(Me.numPaketgröße)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(240, 117)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(279, 122)
        Me.GroupBox3.TabIndex = 26
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vokabeleingabe"
        '
        'cbDynPaketgröße
        '
        Me.cbDynPaketgröße.AutoSize = True
        Me.cbDynPaketgröße.Location = New System.Drawing.Point(9, 99)
        Me.cbDynPaketgröße.Name = "cbDynPaketgröße"
        Me.cbDynPaketgröße.Size = New System.Drawing.Size(214, 17)
        Me.cbDynPaketgröße.TabIndex = 11
        Me.cbDynPaketgröße.Text = "dynamisches Verringern der Paketgröße"
        Me.cbDynPaketgröße.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbAutostart)
        Me.GroupBox4.Controls.Add(Me.cbSounds_abspielen)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.numErinnerungsverspätung)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 245)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(507, 63)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Allgemein"
        '
        'cbAutostart
        '
        Me.cbAutostart.AutoSize = True
        Me.cbAutostart.Location = New System.Drawing.Point(9, 18)
        Me.cbAutostart.Name = "cbAutostart"
        Me.cbAutostart.Size = New System.Drawing.Size(68, 17)
        Me.cbAutostart.TabIndex = 16
        Me.cbAutostart.Text = "Autostart"
        Me.cbAutostart.UseVisualStyleBackColor = True
        '
        'cbSounds_abspielen
        '
        Me.cbSounds_abspielen.AutoSize = True
        Me.cbSounds_abspielen.Location = New System.Drawing.Point(9, 41)
        Me.cbSounds_abspielen.Name = "cbSounds_abspielen"
        Me.cbSounds_abspielen.Size = New System.Drawing.Size(110, 17)
        Me.cbSounds_abspielen.TabIndex = 15
        Me.cbSounds_abspielen.Text = "Sounds abspielen"
        Me.cbSounds_abspielen.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtDatenbankdatei)
        Me.GroupBox5.Controls.Add(Me.rbAndere)
        Me.GroupBox5.Controls.Add(Me.rbProgrammverzeichnis)
        Me.GroupBox5.Controls.Add(Me.btnDatenbank)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 314)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(507, 74)
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Datenbankdatei"
        '
        'txtDatenbankdatei
        '
        Me.txtDatenbankdatei.Location = New System.Drawing.Point(7, 44)
        Me.txtDatenbankdatei.Name = "txtDatenbankdatei"
        Me.txtDatenbankdatei.Size = New System.Drawing.Size(460, 20)
        Me.txtDatenbankdatei.TabIndex = 23
        '
        'rbAndere
        '
        Me.rbAndere.AutoSize = True
        Me.rbAndere.Location = New System.Drawing.Point(220, 20)
        Me.rbAndere.Name = "rbAndere"
        Me.rbAndere.Size = New System.Drawing.Size(59, 17)
        Me.rbAndere.TabIndex = 1
        Me.rbAndere.TabStop = True
        Me.rbAndere.Text = "Andere"
        Me.rbAndere.UseVisualStyleBackColor = True
        '
        'rbProgrammverzeichnis
        '
        Me.rbProgrammverzeichnis.AutoSize = True
        Me.rbProgrammverzeichnis.Location = New System.Drawing.Point(7, 20)
        Me.rbProgrammverzeichnis.Name = "rbProgrammverzeichnis"
        Me.rbProgrammverzeichnis.Size = New System.Drawing.Size(207, 17)
        Me.rbProgrammverzeichnis.TabIndex = 0
        Me.rbProgrammverzeichnis.TabStop = True
        Me.rbProgrammverzeichnis.Text = "Programmverzeichnis\Vokabelliste.mdf"
        Me.rbProgrammverzeichnis.UseVisualStyleBackColor = True
        '
        'btnVerbindung
        '
        Me.btnVerbindung.Location = New System.Drawing.Point(21, 405)
        Me.btnVerbindung.Name = "btnVerbindung"
        Me.btnVerbindung.Size = New System.Drawing.Size(122, 23)
        Me.btnVerbindung.TabIndex = 22
        Me.btnVerbindung.Text = "Verbindung herstellen"
        Me.btnVerbindung.UseVisualStyleBackColor = True
        '
        'numAnwahlversuche
        '
        Me.numAnwahlversuche.Location = New System.Drawing.Point(190, 72)
        Me.numAnwahlversuche.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numAnwahlversuche.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAnwahlversuche.Name = "numAnwahlversuche"
        Me.numAnwahlversuche.Size = New System.Drawing.Size(40, 20)
        Me.numAnwahlversuche.TabIndex = 24
        Me.numAnwahlversuche.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Anwahlversuche:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Einstellungen
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(531, 443)
        Me.Controls.Add(Me.btnVerbindung)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Einstellungen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Einstellungen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.numPaketgröße, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numErinnerungsverspätung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStartverzögerung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.numAnwahlversuche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl56 As System.Windows.Forms.Label
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl45 As System.Windows.Forms.Label
    Friend WithEvents lbl34 As System.Windows.Forms.Label
    Friend WithEvents lbl23 As System.Windows.Forms.Label
    Friend WithEvents txt56 As System.Windows.Forms.TextBox
    Friend WithEvents txt45 As System.Windows.Forms.TextBox
    Friend WithEvents txt34 As System.Windows.Forms.TextBox
    Friend WithEvents txt23 As System.Windows.Forms.TextBox
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents txt01 As System.Windows.Forms.TextBox
    Friend WithEvents btnStandart As System.Windows.Forms.Button
    Friend WithEvents cmb01 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb56 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb45 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb34 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb23 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbFalsche_Vokabel As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNicht_gewusst As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numPaketgröße As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numErinnerungsverspätung As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numStartverzögerung As System.Windows.Forms.NumericUpDown
    Friend WithEvents ofdDatenbank As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnDatenbank As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAndere As System.Windows.Forms.RadioButton
    Friend WithEvents rbProgrammverzeichnis As System.Windows.Forms.RadioButton
    Friend WithEvents txtDatenbankdatei As System.Windows.Forms.TextBox
    Friend WithEvents btnVerbindung As System.Windows.Forms.Button
    Friend WithEvents cbSounds_abspielen As System.Windows.Forms.CheckBox
    Friend WithEvents cbDynPaketgröße As System.Windows.Forms.CheckBox
    Friend WithEvents cbAutostart As System.Windows.Forms.CheckBox
    Friend WithEvents numAnwahlversuche As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
