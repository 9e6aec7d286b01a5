Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TastenkombinationenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VokabellisteBearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiWortarten = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.pgbFortschritt = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblVerbindung = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtDeu10 = New System.Windows.Forms.TextBox()
        Me.lblFach = New System.Windows.Forms.Label()
        Me.lblHinweis = New System.Windows.Forms.Label()
        Me.lblWortart = New System.Windows.Forms.Label()
        Me.lblDeutsch = New System.Windows.Forms.Label()
        Me.lblEnglisch = New System.Windows.Forms.Label()
        Me.txtEng1 = New System.Windows.Forms.TextBox()
        Me.txtDeu1 = New System.Windows.Forms.TextBox()
        Me.txtEng2 = New System.Windows.Forms.TextBox()
        Me.txtEng3 = New System.Windows.Forms.TextBox()
        Me.txtEng4 = New System.Windows.Forms.TextBox()
        Me.txtEng5 = New System.Windows.Forms.TextBox()
        Me.txtEng6 = New System.Windows.Forms.TextBox()
        Me.txtEng7 = New System.Windows.Forms.TextBox()
        Me.txtDeu2 = New System.Windows.Forms.TextBox()
        Me.txtDeu3 = New System.Windows.Forms.TextBox()
        Me.txtDeu4 = New System.Windows.Forms.TextBox()
        Me.txtDeu5 = New System.Windows.Forms.TextBox()
        Me.txtEng8 = New System.Windows.Forms.TextBox()
        Me.txtDeu6 = New System.Windows.Forms.TextBox()
        Me.txtDeu7 = New System.Windows.Forms.TextBox()
        Me.txtDeu8 = New System.Windows.Forms.TextBox()
        Me.txtEng9 = New System.Windows.Forms.TextBox()
        Me.txtDeu9 = New System.Windows.Forms.TextBox()
        Me.txtWortart1 = New System.Windows.Forms.TextBox()
        Me.txtFach1 = New System.Windows.Forms.TextBox()
        Me.txtWortart2 = New System.Windows.Forms.TextBox()
        Me.txtFach2 = New System.Windows.Forms.TextBox()
        Me.txtWortart3 = New System.Windows.Forms.TextBox()
        Me.txtHinweis3 = New System.Windows.Forms.TextBox()
        Me.txtFach5 = New System.Windows.Forms.TextBox()
        Me.txtWortart4 = New System.Windows.Forms.TextBox()
        Me.txtWortart5 = New System.Windows.Forms.TextBox()
        Me.txtWortart6 = New System.Windows.Forms.TextBox()
        Me.txtWortart7 = New System.Windows.Forms.TextBox()
        Me.txtWortart8 = New System.Windows.Forms.TextBox()
        Me.txtWortart9 = New System.Windows.Forms.TextBox()
        Me.txtHinweis4 = New System.Windows.Forms.TextBox()
        Me.txtHinweis2 = New System.Windows.Forms.TextBox()
        Me.txtHinweis5 = New System.Windows.Forms.TextBox()
        Me.txtHinweis6 = New System.Windows.Forms.TextBox()
        Me.txtHinweis7 = New System.Windows.Forms.TextBox()
        Me.txtFach3 = New System.Windows.Forms.TextBox()
        Me.txtFach4 = New System.Windows.Forms.TextBox()
        Me.txtFach6 = New System.Windows.Forms.TextBox()
        Me.txtHinweis8 = New System.Windows.Forms.TextBox()
        Me.txtFach7 = New System.Windows.Forms.TextBox()
        Me.txtHinweis9 = New System.Windows.Forms.TextBox()
        Me.txtFach8 = New System.Windows.Forms.TextBox()
        Me.txtFach9 = New System.Windows.Forms.TextBox()
        Me.txtFach10 = New System.Windows.Forms.TextBox()
        Me.txtHinweis10 = New System.Windows.Forms.TextBox()
        Me.txtEng10 = New System.Windows.Forms.TextBox()
        Me.txtWortart10 = New System.Windows.Forms.TextBox()
        Me.txtHinweis1 = New System.Windows.Forms.TextBox()
        Me.btnEingabe_prüfen = New System.Windows.Forms.Button()
        Me.cbDeutsch = New System.Windows.Forms.CheckBox()
        Me.btnVokabeln_einlesen = New System.Windows.Forms.Button()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsNotify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVokabelliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiErinnerung = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVerbindung = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBeenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.btnAbfrage_abbrechen = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.cmsNotify.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(852, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EinstellungenToolStripMenuItem, Me.TastenkombinationenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.DateiToolStripMenuItem.Text = "&Datei"
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.EinstellungenToolStripMenuItem.Text = "Einstellungen"
        '
        'TastenkombinationenToolStripMenuItem
        '
        Me.TastenkombinationenToolStripMenuItem.Name = "TastenkombinationenToolStripMenuItem"
        Me.TastenkombinationenToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.TastenkombinationenToolStripMenuItem.Text = "Tastenkombinationen"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VokabellisteBearbeitenToolStripMenuItem, Me.tsmiWortarten})
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.BearbeitenToolStripMenuItem.Text = "&Bearbeiten"
        '
        'VokabellisteBearbeitenToolStripMenuItem
        '
        Me.VokabellisteBearbeitenToolStripMenuItem.Name = "VokabellisteBearbeitenToolStripMenuItem"
        Me.VokabellisteBearbeitenToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.VokabellisteBearbeitenToolStripMenuItem.Text = "Vokabelliste"
        '
        'tsmiWortarten
        '
        Me.tsmiWortarten.Name = "tsmiWortarten"
        Me.tsmiWortarten.Size = New System.Drawing.Size(141, 22)
        Me.tsmiWortarten.Text = "Wortarten"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HilfeToolStripMenuItem1, Me.InfoToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HilfeToolStripMenuItem.Text = "&Hilfe"
        '
        'HilfeToolStripMenuItem1
        '
        Me.HilfeToolStripMenuItem1.Name = "HilfeToolStripMenuItem1"
        Me.HilfeToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.HilfeToolStripMenuItem1.Text = "Hilfe (F1)"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pgbFortschritt, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.lblVerbindung})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 424)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(852, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'pgbFortschritt
        '
        Me.pgbFortschritt.Maximum = 130
        Me.pgbFortschritt.Name = "pgbFortschritt"
        Me.pgbFortschritt.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(102, 17)
        Me.ToolStripStatusLabel1.Text = "Aktueller Fortschritt"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(562, 17)
        Me.ToolStripStatusLabel2.Text = "                                                                                                                                                                                         "
        '
        'lblVerbindung
        '
        Me.lblVerbindung.BackColor = System.Drawing.Color.Red
        Me.lblVerbindung.Name = "lblVerbindung"
        Me.lblVerbindung.Size = New System.Drawing.Size(84, 17)
        Me.lblVerbindung.Text = "SQL-Verbindung"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu10, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFach, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblHinweis, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblWortart, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDeutsch, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEnglisch, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng5, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng6, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng7, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu4, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu5, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng8, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu6, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu7, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu8, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng9, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDeu9, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach1, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach2, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart3, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis3, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach5, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart4, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart5, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart6, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart7, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart8, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart9, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis4, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis2, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis5, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis6, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis7, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach3, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach4, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach6, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis8, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach7, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis9, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach8, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach9, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFach10, 4, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis10, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEng10, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWortart10, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHinweis1, 3, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 40)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(816, 328)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'txtDeu10
        '
        Me.txtDeu10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu10.Location = New System.Drawing.Point(291, 303)
        Me.txtDeu10.Name = "txtDeu10"
        Me.txtDeu10.ReadOnly = True
        Me.txtDeu10.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu10.TabIndex = 20
        Me.txtDeu10.TabStop = False
        '
        'lblFach
        '
        Me.lblFach.AutoSize = True
        Me.lblFach.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFach.Location = New System.Drawing.Point(757, 0)
        Me.lblFach.Name = "lblFach"
        Me.lblFach.Size = New System.Drawing.Size(56, 22)
        Me.lblFach.TabIndex = 4
        Me.lblFach.Text = "Fach"
        '
        'lblHinweis
        '
        Me.lblHinweis.AutoSize = True
        Me.lblHinweis.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinweis.Location = New System.Drawing.Point(668, 0)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(82, 22)
        Me.lblHinweis.TabIndex = 3
        Me.lblHinweis.Text = "Hinweis"
        '
        'lblWortart
        '
        Me.lblWortart.AutoSize = True
        Me.lblWortart.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWortart.Location = New System.Drawing.Point(579, 0)
        Me.lblWortart.Name = "lblWortart"
        Me.lblWortart.Size = New System.Drawing.Size(78, 22)
        Me.lblWortart.TabIndex = 2
        Me.lblWortart.Text = "Wortart"
        '
        'lblDeutsch
        '
        Me.lblDeutsch.AutoSize = True
        Me.lblDeutsch.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeutsch.Location = New System.Drawing.Point(291, 0)
        Me.lblDeutsch.Name = "lblDeutsch"
        Me.lblDeutsch.Size = New System.Drawing.Size(87, 22)
        Me.lblDeutsch.TabIndex = 1
        Me.lblDeutsch.Text = "Deutsch"
        '
        'lblEnglisch
        '
        Me.lblEnglisch.AutoSize = True
        Me.lblEnglisch.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnglisch.Location = New System.Drawing.Point(3, 0)
        Me.lblEnglisch.Name = "lblEnglisch"
        Me.lblEnglisch.Size = New System.Drawing.Size(91, 22)
        Me.lblEnglisch.TabIndex = 0
        Me.lblEnglisch.Text = "Englisch"
        '
        'txtEng1
        '
        Me.txtEng1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng1.Location = New System.Drawing.Point(3, 33)
        Me.txtEng1.Name = "txtEng1"
        Me.txtEng1.ReadOnly = True
        Me.txtEng1.Size = New System.Drawing.Size(282, 22)
        Me.txtEng1.TabIndex = 1
        Me.txtEng1.TabStop = False
        '
        'txtDeu1
        '
        Me.txtDeu1.BackColor = System.Drawing.SystemColors.Control
        Me.txtDeu1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu1.Location = New System.Drawing.Point(291, 33)
        Me.txtDeu1.Name = "txtDeu1"
        Me.txtDeu1.ReadOnly = True
        Me.txtDeu1.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu1.TabIndex = 2
        Me.txtDeu1.TabStop = False
        '
        'txtEng2
        '
        Me.txtEng2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng2.Location = New System.Drawing.Point(3, 63)
        Me.txtEng2.Name = "txtEng2"
        Me.txtEng2.ReadOnly = True
        Me.txtEng2.Size = New System.Drawing.Size(282, 22)
        Me.txtEng2.TabIndex = 3
        Me.txtEng2.TabStop = False
        '
        'txtEng3
        '
        Me.txtEng3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng3.Location = New System.Drawing.Point(3, 93)
        Me.txtEng3.Name = "txtEng3"
        Me.txtEng3.ReadOnly = True
        Me.txtEng3.Size = New System.Drawing.Size(282, 22)
        Me.txtEng3.TabIndex = 5
        Me.txtEng3.TabStop = False
        '
        'txtEng4
        '
        Me.txtEng4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng4.Location = New System.Drawing.Point(3, 123)
        Me.txtEng4.Name = "txtEng4"
        Me.txtEng4.ReadOnly = True
        Me.txtEng4.Size = New System.Drawing.Size(282, 22)
        Me.txtEng4.TabIndex = 7
        Me.txtEng4.TabStop = False
        '
        'txtEng5
        '
        Me.txtEng5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng5.Location = New System.Drawing.Point(3, 153)
        Me.txtEng5.Name = "txtEng5"
        Me.txtEng5.ReadOnly = True
        Me.txtEng5.Size = New System.Drawing.Size(282, 22)
        Me.txtEng5.TabIndex = 9
        Me.txtEng5.TabStop = False
        '
        'txtEng6
        '
        Me.txtEng6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng6.Location = New System.Drawing.Point(3, 183)
        Me.txtEng6.Name = "txtEng6"
        Me.txtEng6.ReadOnly = True
        Me.txtEng6.Size = New System.Drawing.Size(282, 22)
        Me.txtEng6.TabIndex = 11
        Me.txtEng6.TabStop = False
        '
        'txtEng7
        '
        Me.txtEng7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng7.Location = New System.Drawing.Point(3, 213)
        Me.txtEng7.Name = "txtEng7"
        Me.txtEng7.ReadOnly = True
        Me.txtEng7.Size = New System.Drawing.Size(282, 22)
        Me.txtEng7.TabIndex = 13
        Me.txtEng7.TabStop = False
        '
        'txtDeu2
        '
        Me.txtDeu2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu2.Location = New System.Drawing.Point(291, 63)
        Me.txtDeu2.Name = "txtDeu2"
        Me.txtDeu2.ReadOnly = True
        Me.txtDeu2.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu2.TabIndex = 4
        Me.txtDeu2.TabStop = False
        '
        'txtDeu3
        '
        Me.txtDeu3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu3.Location = New System.Drawing.Point(291, 93)
        Me.txtDeu3.Name = "txtDeu3"
        Me.txtDeu3.ReadOnly = True
        Me.txtDeu3.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu3.TabIndex = 6
        Me.txtDeu3.TabStop = False
        '
        'txtDeu4
        '
        Me.txtDeu4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu4.Location = New System.Drawing.Point(291, 123)
        Me.txtDeu4.Name = "txtDeu4"
        Me.txtDeu4.ReadOnly = True
        Me.txtDeu4.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu4.TabIndex = 8
        Me.txtDeu4.TabStop = False
        '
        'txtDeu5
        '
        Me.txtDeu5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu5.Location = New System.Drawing.Point(291, 153)
        Me.txtDeu5.Name = "txtDeu5"
        Me.txtDeu5.ReadOnly = True
        Me.txtDeu5.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu5.TabIndex = 10
        Me.txtDeu5.TabStop = False
        '
        'txtEng8
        '
        Me.txtEng8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng8.Location = New System.Drawing.Point(3, 243)
        Me.txtEng8.Name = "txtEng8"
        Me.txtEng8.ReadOnly = True
        Me.txtEng8.Size = New System.Drawing.Size(282, 22)
        Me.txtEng8.TabIndex = 15
        Me.txtEng8.TabStop = False
        '
        'txtDeu6
        '
        Me.txtDeu6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu6.Location = New System.Drawing.Point(291, 183)
        Me.txtDeu6.Name = "txtDeu6"
        Me.txtDeu6.ReadOnly = True
        Me.txtDeu6.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu6.TabIndex = 12
        Me.txtDeu6.TabStop = False
        '
        'txtDeu7
        '
        Me.txtDeu7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu7.Location = New System.Drawing.Point(291, 213)
        Me.txtDeu7.Name = "txtDeu7"
        Me.txtDeu7.ReadOnly = True
        Me.txtDeu7.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu7.TabIndex = 14
        Me.txtDeu7.TabStop = False
        '
        'txtDeu8
        '
        Me.txtDeu8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu8.Location = New System.Drawing.Point(291, 243)
        Me.txtDeu8.Name = "txtDeu8"
        Me.txtDeu8.ReadOnly = True
        Me.txtDeu8.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu8.TabIndex = 16
        Me.txtDeu8.TabStop = False
        '
        'txtEng9
        '
        Me.txtEng9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng9.Location = New System.Drawing.Point(3, 273)
        Me.txtEng9.Name = "txtEng9"
        Me.txtEng9.ReadOnly = True
        Me.txtEng9.Size = New System.Drawing.Size(282, 22)
        Me.txtEng9.TabIndex = 17
        Me.txtEng9.TabStop = False
        '
        'txtDeu9
        '
        Me.txtDeu9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeu9.Location = New System.Drawing.Point(291, 273)
        Me.txtDeu9.Name = "txtDeu9"
        Me.txtDeu9.ReadOnly = True
        Me.txtDeu9.Size = New System.Drawing.Size(282, 22)
        Me.txtDeu9.TabIndex = 18
        Me.txtDeu9.TabStop = False
        '
        'txtWortart1
        '
        Me.txtWortart1.BackColor = System.Drawing.SystemColors.Control
        Me.txtWortart1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtWortart1.Location = New System.Drawing.Point(579, 33)
        Me.txtWortart1.Name = "txtWortart1"
        Me.txtWortart1.ReadOnly = True
        Me.txtWortart1.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart1.TabIndex = 23
        Me.txtWortart1.TabStop = False
        '
        'txtFach1
        '
        Me.txtFach1.BackColor = System.Drawing.SystemColors.Control
        Me.txtFach1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach1.Location = New System.Drawing.Point(757, 33)
        Me.txtFach1.Name = "txtFach1"
        Me.txtFach1.ReadOnly = True
        Me.txtFach1.Size = New System.Drawing.Size(56, 22)
        Me.txtFach1.TabIndex = 43
        Me.txtFach1.TabStop = False
        '
        'txtWortart2
        '
        Me.txtWortart2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart2.Location = New System.Drawing.Point(579, 63)
        Me.txtWortart2.Name = "txtWortart2"
        Me.txtWortart2.ReadOnly = True
        Me.txtWortart2.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart2.TabIndex = 45
        Me.txtWortart2.TabStop = False
        '
        'txtFach2
        '
        Me.txtFach2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach2.Location = New System.Drawing.Point(757, 63)
        Me.txtFach2.Name = "txtFach2"
        Me.txtFach2.ReadOnly = True
        Me.txtFach2.Size = New System.Drawing.Size(56, 22)
        Me.txtFach2.TabIndex = 44
        Me.txtFach2.TabStop = False
        '
        'txtWortart3
        '
        Me.txtWortart3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart3.Location = New System.Drawing.Point(579, 93)
        Me.txtWortart3.Name = "txtWortart3"
        Me.txtWortart3.ReadOnly = True
        Me.txtWortart3.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart3.TabIndex = 48
        Me.txtWortart3.TabStop = False
        '
        'txtHinweis3
        '
        Me.txtHinweis3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis3.Location = New System.Drawing.Point(668, 93)
        Me.txtHinweis3.Name = "txtHinweis3"
        Me.txtHinweis3.ReadOnly = True
        Me.txtHinweis3.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis3.TabIndex = 46
        Me.txtHinweis3.TabStop = False
        '
        'txtFach5
        '
        Me.txtFach5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach5.Location = New System.Drawing.Point(757, 153)
        Me.txtFach5.Name = "txtFach5"
        Me.txtFach5.ReadOnly = True
        Me.txtFach5.Size = New System.Drawing.Size(56, 22)
        Me.txtFach5.TabIndex = 47
        Me.txtFach5.TabStop = False
        '
        'txtWortart4
        '
        Me.txtWortart4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart4.Location = New System.Drawing.Point(579, 123)
        Me.txtWortart4.Name = "txtWortart4"
        Me.txtWortart4.ReadOnly = True
        Me.txtWortart4.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart4.TabIndex = 51
        Me.txtWortart4.TabStop = False
        '
        'txtWortart5
        '
        Me.txtWortart5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart5.Location = New System.Drawing.Point(579, 153)
        Me.txtWortart5.Name = "txtWortart5"
        Me.txtWortart5.ReadOnly = True
        Me.txtWortart5.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart5.TabIndex = 49
        Me.txtWortart5.TabStop = False
        '
        'txtWortart6
        '
        Me.txtWortart6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart6.Location = New System.Drawing.Point(579, 183)
        Me.txtWortart6.Name = "txtWortart6"
        Me.txtWortart6.ReadOnly = True
        Me.txtWortart6.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart6.TabIndex = 50
        Me.txtWortart6.TabStop = False
        '
        'txtWortart7
        '
        Me.txtWortart7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart7.Location = New System.Drawing.Point(579, 213)
        Me.txtWortart7.Name = "txtWortart7"
        Me.txtWortart7.ReadOnly = True
        Me.txtWortart7.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart7.TabIndex = 54
        Me.txtWortart7.TabStop = False
        '
        'txtWortart8
        '
        Me.txtWortart8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart8.Location = New System.Drawing.Point(579, 243)
        Me.txtWortart8.Name = "txtWortart8"
        Me.txtWortart8.ReadOnly = True
        Me.txtWortart8.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart8.TabIndex = 52
        Me.txtWortart8.TabStop = False
        '
        'txtWortart9
        '
        Me.txtWortart9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart9.Location = New System.Drawing.Point(579, 273)
        Me.txtWortart9.Name = "txtWortart9"
        Me.txtWortart9.ReadOnly = True
        Me.txtWortart9.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart9.TabIndex = 53
        Me.txtWortart9.TabStop = False
        '
        'txtHinweis4
        '
        Me.txtHinweis4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis4.Location = New System.Drawing.Point(668, 123)
        Me.txtHinweis4.Name = "txtHinweis4"
        Me.txtHinweis4.ReadOnly = True
        Me.txtHinweis4.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis4.TabIndex = 57
        Me.txtHinweis4.TabStop = False
        '
        'txtHinweis2
        '
        Me.txtHinweis2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis2.Location = New System.Drawing.Point(668, 63)
        Me.txtHinweis2.Name = "txtHinweis2"
        Me.txtHinweis2.ReadOnly = True
        Me.txtHinweis2.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis2.TabIndex = 55
        Me.txtHinweis2.TabStop = False
        '
        'txtHinweis5
        '
        Me.txtHinweis5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis5.Location = New System.Drawing.Point(668, 153)
        Me.txtHinweis5.Name = "txtHinweis5"
        Me.txtHinweis5.ReadOnly = True
        Me.txtHinweis5.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis5.TabIndex = 60
        Me.txtHinweis5.TabStop = False
        '
        'txtHinweis6
        '
        Me.txtHinweis6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis6.Location = New System.Drawing.Point(668, 183)
        Me.txtHinweis6.Name = "txtHinweis6"
        Me.txtHinweis6.ReadOnly = True
        Me.txtHinweis6.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis6.TabIndex = 58
        Me.txtHinweis6.TabStop = False
        '
        'txtHinweis7
        '
        Me.txtHinweis7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis7.Location = New System.Drawing.Point(668, 213)
        Me.txtHinweis7.Name = "txtHinweis7"
        Me.txtHinweis7.ReadOnly = True
        Me.txtHinweis7.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis7.TabIndex = 59
        Me.txtHinweis7.TabStop = False
        '
        'txtFach3
        '
        Me.txtFach3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach3.Location = New System.Drawing.Point(757, 93)
        Me.txtFach3.Name = "txtFach3"
        Me.txtFach3.ReadOnly = True
        Me.txtFach3.Size = New System.Drawing.Size(56, 22)
        Me.txtFach3.TabIndex = 63
        Me.txtFach3.TabStop = False
        '
        'txtFach4
        '
        Me.txtFach4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach4.Location = New System.Drawing.Point(757, 123)
        Me.txtFach4.Name = "txtFach4"
        Me.txtFach4.ReadOnly = True
        Me.txtFach4.Size = New System.Drawing.Size(56, 22)
        Me.txtFach4.TabIndex = 61
        Me.txtFach4.TabStop = False
        '
        'txtFach6
        '
        Me.txtFach6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach6.Location = New System.Drawing.Point(757, 183)
        Me.txtFach6.Name = "txtFach6"
        Me.txtFach6.ReadOnly = True
        Me.txtFach6.Size = New System.Drawing.Size(56, 22)
        Me.txtFach6.TabIndex = 62
        Me.txtFach6.TabStop = False
        '
        'txtHinweis8
        '
        Me.txtHinweis8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis8.Location = New System.Drawing.Point(668, 243)
        Me.txtHinweis8.Name = "txtHinweis8"
        Me.txtHinweis8.ReadOnly = True
        Me.txtHinweis8.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis8.TabIndex = 66
        Me.txtHinweis8.TabStop = False
        '
        'txtFach7
        '
        Me.txtFach7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach7.Location = New System.Drawing.Point(757, 213)
        Me.txtFach7.Name = "txtFach7"
        Me.txtFach7.ReadOnly = True
        Me.txtFach7.Size = New System.Drawing.Size(56, 22)
        Me.txtFach7.TabIndex = 65
        Me.txtFach7.TabStop = False
        '
        'txtHinweis9
        '
        Me.txtHinweis9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis9.Location = New System.Drawing.Point(668, 273)
        Me.txtHinweis9.Name = "txtHinweis9"
        Me.txtHinweis9.ReadOnly = True
        Me.txtHinweis9.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis9.TabIndex = 64
        Me.txtHinweis9.TabStop = False
        '
        'txtFach8
        '
        Me.txtFach8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach8.Location = New System.Drawing.Point(757, 243)
        Me.txtFach8.Name = "txtFach8"
        Me.txtFach8.ReadOnly = True
        Me.txtFach8.Size = New System.Drawing.Size(56, 22)
        Me.txtFach8.TabIndex = 67
        Me.txtFach8.TabStop = False
        '
        'txtFach9
        '
        Me.txtFach9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach9.Location = New System.Drawing.Point(757, 273)
        Me.txtFach9.Name = "txtFach9"
        Me.txtFach9.ReadOnly = True
        Me.txtFach9.Size = New System.Drawing.Size(56, 22)
        Me.txtFach9.TabIndex = 68
        Me.txtFach9.TabStop = False
        '
        'txtFach10
        '
        Me.txtFach10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFach10.Location = New System.Drawing.Point(757, 303)
        Me.txtFach10.Name = "txtFach10"
        Me.txtFach10.ReadOnly = True
        Me.txtFach10.Size = New System.Drawing.Size(56, 22)
        Me.txtFach10.TabIndex = 72
        Me.txtFach10.TabStop = False
        '
        'txtHinweis10
        '
        Me.txtHinweis10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis10.Location = New System.Drawing.Point(668, 303)
        Me.txtHinweis10.Name = "txtHinweis10"
        Me.txtHinweis10.ReadOnly = True
        Me.txtHinweis10.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis10.TabIndex = 73
        Me.txtHinweis10.TabStop = False
        '
        'txtEng10
        '
        Me.txtEng10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEng10.Location = New System.Drawing.Point(3, 303)
        Me.txtEng10.Name = "txtEng10"
        Me.txtEng10.ReadOnly = True
        Me.txtEng10.Size = New System.Drawing.Size(282, 22)
        Me.txtEng10.TabIndex = 19
        Me.txtEng10.TabStop = False
        '
        'txtWortart10
        '
        Me.txtWortart10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWortart10.Location = New System.Drawing.Point(579, 303)
        Me.txtWortart10.Name = "txtWortart10"
        Me.txtWortart10.ReadOnly = True
        Me.txtWortart10.Size = New System.Drawing.Size(83, 22)
        Me.txtWortart10.TabIndex = 71
        Me.txtWortart10.TabStop = False
        '
        'txtHinweis1
        '
        Me.txtHinweis1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHinweis1.Location = New System.Drawing.Point(668, 33)
        Me.txtHinweis1.Name = "txtHinweis1"
        Me.txtHinweis1.ReadOnly = True
        Me.txtHinweis1.Size = New System.Drawing.Size(83, 22)
        Me.txtHinweis1.TabIndex = 56
        Me.txtHinweis1.TabStop = False
        '
        'btnEingabe_prüfen
        '
        Me.btnEingabe_prüfen.BackColor = System.Drawing.Color.ForestGreen
        Me.btnEingabe_prüfen.Enabled = False
        Me.btnEingabe_prüfen.Font = New System.Drawing.Font("Bitstream Vera Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEingabe_prüfen.Location = New System.Drawing.Point(205, 374)
        Me.btnEingabe_prüfen.Name = "btnEingabe_prüfen"
        Me.btnEingabe_prüfen.Size = New System.Drawing.Size(182, 40)
        Me.btnEingabe_prüfen.TabIndex = 21
        Me.btnEingabe_prüfen.Text = "Eingabe prüfen"
        Me.btnEingabe_prüfen.UseVisualStyleBackColor = False
        '
        'cbDeutsch
        '
        Me.cbDeutsch.AutoSize = True
        Me.cbDeutsch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDeutsch.Location = New System.Drawing.Point(24, 384)
        Me.cbDeutsch.Name = "cbDeutsch"
        Me.cbDeutsch.Size = New System.Drawing.Size(175, 20)
        Me.cbDeutsch.TabIndex = 22
        Me.cbDeutsch.TabStop = False
        Me.cbDeutsch.Text = "Deutsche Seite abfragen"
        Me.cbDeutsch.UseVisualStyleBackColor = True
        '
        'btnVokabeln_einlesen
        '
        Me.btnVokabeln_einlesen.BackColor = System.Drawing.Color.Gold
        Me.btnVokabeln_einlesen.Enabled = False
        Me.btnVokabeln_einlesen.Font = New System.Drawing.Font("Bitstream Vera Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVokabeln_einlesen.Location = New System.Drawing.Point(393, 374)
        Me.btnVokabeln_einlesen.Name = "btnVokabeln_einlesen"
        Me.btnVokabeln_einlesen.Size = New System.Drawing.Size(198, 40)
        Me.btnVokabeln_einlesen.TabIndex = 23
        Me.btnVokabeln_einlesen.Text = "Vokabeln einlesen"
        Me.btnVokabeln_einlesen.UseVisualStyleBackColor = False
        '
        'NotifyIcon
        '
        Me.NotifyIcon.ContextMenuStrip = Me.cmsNotify
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Englisch Vokabel Lernprogramm"
        Me.NotifyIcon.Visible = True
        '
        'cmsNotify
        '
        Me.cmsNotify.BackColor = System.Drawing.Color.White
        Me.cmsNotify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiÖffnen, Me.tsmiVokabelliste, Me.tsmiErinnerung, Me.tsmiVerbindung, Me.HilfeToolStripMenuItem2, Me.tsmiBeenden})
        Me.cmsNotify.Name = "cmsNotify"
        Me.cmsNotify.ShowImageMargin = False
        Me.cmsNotify.Size = New System.Drawing.Size(165, 158)
        '
        'tsmiÖffnen
        '
        Me.tsmiÖffnen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiÖffnen.Name = "tsmiÖffnen"
        Me.tsmiÖffnen.Size = New System.Drawing.Size(164, 22)
        Me.tsmiÖffnen.Text = "Öffnen"
        '
        'tsmiVokabelliste
        '
        Me.tsmiVokabelliste.Enabled = False
        Me.tsmiVokabelliste.Name = "tsmiVokabelliste"
        Me.tsmiVokabelliste.Size = New System.Drawing.Size(164, 22)
        Me.tsmiVokabelliste.Text = "Vokabelliste"
        '
        'tsmiErinnerung
        '
        Me.tsmiErinnerung.Name = "tsmiErinnerung"
        Me.tsmiErinnerung.Size = New System.Drawing.Size(164, 22)
        Me.tsmiErinnerung.Text = "Erinnerung Ein"
        '
        'tsmiVerbindung
        '
        Me.tsmiVerbindung.Name = "tsmiVerbindung"
        Me.tsmiVerbindung.Size = New System.Drawing.Size(164, 22)
        Me.tsmiVerbindung.Text = "Verbindung herstellen"
        '
        'HilfeToolStripMenuItem2
        '
        Me.HilfeToolStripMenuItem2.Name = "HilfeToolStripMenuItem2"
        Me.HilfeToolStripMenuItem2.Size = New System.Drawing.Size(164, 22)
        Me.HilfeToolStripMenuItem2.Text = "Hilfe"
        '
        'tsmiBeenden
        '
        Me.tsmiBeenden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiBeenden.Name = "tsmiBeenden"
        Me.tsmiBeenden.Size = New System.Drawing.Size(164, 22)
        Me.tsmiBeenden.Text = "Beenden"
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 1000
        '
        'btnAbfrage_abbrechen
        '
        Me.btnAbfrage_abbrechen.BackColor = System.Drawing.Color.Red
        Me.btnAbfrage_abbrechen.Enabled = False
        Me.btnAbfrage_abbrechen.Font = New System.Drawing.Font("Bitstream Vera Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbfrage_abbrechen.Location = New System.Drawing.Point(597, 374)
        Me.btnAbfrage_abbrechen.Name = "btnAbfrage_abbrechen"
        Me.btnAbfrage_abbrechen.Size = New System.Drawing.Size(204, 40)
        Me.btnAbfrage_abbrechen.TabIndex = 24
        Me.btnAbfrage_abbrechen.TabStop = False
        Me.btnAbfrage_abbrechen.Text = "Abfrage abbrechen"
        Me.btnAbfrage_abbrechen.UseVisualStyleBackColor = False
        '
        'ToolTip
        '
        Me.ToolTip.BackColor = System.Drawing.Color.Lime
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ClientSize = New System.Drawing.Size(852, 446)
        Me.Controls.Add(Me.btnAbfrage_abbrechen)
        Me.Controls.Add(Me.btnVokabeln_einlesen)
        Me.Controls.Add(Me.cbDeutsch)
        Me.Controls.Add(Me.btnEingabe_prüfen)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Englisch Vokabel Lernprogramm"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.cmsNotify.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
