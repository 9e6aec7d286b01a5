<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tastenkombinationen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tastenkombinationen))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Scan7 = New System.Windows.Forms.Button()
        Me.Scan6 = New System.Windows.Forms.Button()
        Me.Scan5 = New System.Windows.Forms.Button()
        Me.Scan4 = New System.Windows.Forms.Button()
        Me.Scan3 = New System.Windows.Forms.Button()
        Me.Scan2 = New System.Windows.Forms.Button()
        Me.Scan1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtComb0 = New System.Windows.Forms.TextBox()
        Me.txtComb1 = New System.Windows.Forms.TextBox()
        Me.txtComb2 = New System.Windows.Forms.TextBox()
        Me.txtComb3 = New System.Windows.Forms.TextBox()
        Me.txtComb4 = New System.Windows.Forms.TextBox()
        Me.txtComb5 = New System.Windows.Forms.TextBox()
        Me.txtComb6 = New System.Windows.Forms.TextBox()
        Me.txtComb7 = New System.Windows.Forms.TextBox()
        Me.Scan0 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAbbrechen, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(299, 227)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Location = New System.Drawing.Point(3, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbrechen.Location = New System.Drawing.Point(76, 3)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(67, 23)
        Me.btnAbbrechen.TabIndex = 1
        Me.btnAbbrechen.Text = "Abbrechen"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Scan7, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Scan6, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Scan5, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Scan4, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Scan3, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Scan2, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Scan1, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.txtComb0, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtComb1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtComb2, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtComb3, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtComb4, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtComb5, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.txtComb6, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.txtComb7, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Scan0, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(433, 202)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'Scan7
        '
        Me.Scan7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scan7.Location = New System.Drawing.Point(345, 177)
        Me.Scan7.Margin = New System.Windows.Forms.Padding(2)
        Me.Scan7.Name = "Scan7"
        Me.Scan7.Size = New System.Drawing.Size(86, 23)
        Me.Scan7.TabIndex = 25
        Me.Scan7.Text = "Scannen"
        Me.Scan7.UseVisualStyleBackColor = True
        '
        'Scan6
        '
        Me.Scan6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scan6.Location = New System.Drawing.Point(345, 152)
        Me.Scan6.Margin = New System.Windows.Forms.Padding(2)
        Me.Scan6.Name = "Scan6"
        Me.Scan6.Size = New System.Drawing.Size(86, 21)
        Me.Scan6.TabIndex = 24
        Me.Scan6.Text = "Scannen"
        Me.Scan6.UseVisualStyleBackColor = True
        '
        'Scan5
        '
        Me.Scan5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scan5.Location = New System.Drawing.Point(345, 127)
        Me.Scan5.Margin = New System.Windows.Forms.Padding(2)
        Me.Scan5.Name = "Scan5"
        Me.Scan5.Size = New System.Drawing.Size(86, 21)
        Me.Scan5.TabIndex = 23
        Me.Scan5.Text = "Scannen"
        Me.Scan5.UseVisualStyleBackColor = True
        '
        'Scan4
        '
        Me.Scan4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scan4.Location = New System.Drawing.Point(345, 102)
        Me.Scan4.Margin = New System.Windows.Forms.Padding(2)
        Me.Scan4.Name = "Scan4"
        Me.Scan4.Size = New System.Drawing.Size(86, 21)
        Me.Scan4.TabIndex = 22
        Me.Scan4.Text = "Scannen"
        Me.Scan4.UseVisualStyleBackColor = True
        '
        'Scan3
        '
        Me.Scan3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scan3.Location = New System.Drawing.Point(345, 77)
        Me.Scan3.Margin = New System.Windows.Forms.Padding(2)
        Me.Scan3.Name = "Scan3"
        Me.Scan3.Size = New System.Drawing.Size(86, 21)
        Me.Scan3.TabIndex = 21
        Me.Scan3.Text = "Scannen"
        Me.Scan3.UseVisualStyleBackColor = True
        '
        'Scan2
        '
        Me.Scan2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scan2.Location = New System.Drawing.Point(345, 52)
        Me.Scan2.Margin = New System.Windows.Forms.Padding(2)
        Me.Scan2.Name = "Scan2"
        Me.Scan2.Size = New System.Drawing.Size(86, 21)
        Me.Scan2.TabIndex = 20
        Me.Scan2.Text = "Scannen"
        Me.Scan2.UseVisualStyleBackColor = True
        '
        'Scan1
        '
        Me.Scan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scan1.Location = New System.Drawing.Point(345, 27)
        Me.Scan1.Margin = New System.Windows.Forms.Padding(2)
        Me.Scan1.Name = "Scan1"
        Me.Scan1.Size = New System.Drawing.Size(86, 21)
        Me.Scan1.TabIndex = 19
        Me.Scan1.Text = "Scannen"
        Me.Scan1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Vokabelliste öffnen"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Einstellungen öffnen"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Vokablen einlesen"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Eingabe prüfen"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Abfrage abbrechen"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "In erste Zeile springen"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 156)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Deutsch/Englisch abfragen"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 182)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Programm beenden"
        '
        'txtComb0
        '
        Me.txtComb0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComb0.Location = New System.Drawing.Point(146, 3)
        Me.txtComb0.Name = "txtComb0"
        Me.txtComb0.ReadOnly = True
        Me.txtComb0.Size = New System.Drawing.Size(194, 20)
        Me.txtComb0.TabIndex = 9
        '
        'txtComb1
        '
        Me.txtComb1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComb1.Location = New System.Drawing.Point(146, 28)
        Me.txtComb1.Name = "txtComb1"
        Me.txtComb1.ReadOnly = True
        Me.txtComb1.Size = New System.Drawing.Size(194, 20)
        Me.txtComb1.TabIndex = 10
        '
        'txtComb2
        '
        Me.txtComb2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComb2.Location = New System.Drawing.Point(146, 53)
        Me.txtComb2.Name = "txtComb2"
        Me.txtComb2.ReadOnly = True
        Me.txtComb2.Size = New System.Drawing.Size(194, 20)
        Me.txtComb2.TabIndex = 11
        '
        'txtComb3
        '
        Me.txtComb3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComb3.Location = New System.Drawing.Point(146, 78)
        Me.txtComb3.Name = "txtComb3"
        Me.txtComb3.ReadOnly = True
        Me.txtComb3.Size = New System.Drawing.Size(194, 20)
        Me.txtComb3.TabIndex = 12
        '
        'txtComb4
        '
        Me.txtComb4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComb4.Location = New System.Drawing.Point(146, 103)
        Me.txtComb4.Name = "txtComb4"
        Me.txtComb4.ReadOnly = True
        Me.txtComb4.Size = New System.Drawing.Size(194, 20)
        Me.txtComb4.TabIndex = 13
        '
        'txtComb5
        '
        Me.txtComb5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComb5.Location = New System.Drawing.Point(146, 128)
        Me.txtComb5.Name = "txtComb5"
        Me.txtComb5.ReadOnly = True
        Me.txtComb5.Size = New System.Drawing.Size(194, 20)
        Me.txtComb5.TabIndex = 14
        '
        'txtComb6
        '
        Me.txtComb6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComb6.Location = New System.Drawing.Point(146, 153)
        Me.txtComb6.Name = "txtComb6"
        Me.txtComb6.ReadOnly = True
        Me.txtComb6.Size = New System.Drawing.Size(194, 20)
        Me.txtComb6.TabIndex = 15
        '
        'txtComb7
        '
        Me.txtComb7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComb7.Location = New System.Drawing.Point(146, 178)
        Me.txtComb7.Name = "txtComb7"
        Me.txtComb7.ReadOnly = True
        Me.txtComb7.Size = New System.Drawing.Size(194, 20)
        Me.txtComb7.TabIndex = 16
        '
        'Scan0
        '
        Me.Scan0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Scan0.Location = New System.Drawing.Point(345, 2)
        Me.Scan0.Margin = New System.Windows.Forms.Padding(2)
        Me.Scan0.Name = "Scan0"
        Me.Scan0.Size = New System.Drawing.Size(86, 21)
        Me.Scan0.TabIndex = 18
        Me.Scan0.Text = "Scannen"
        Me.Scan0.UseVisualStyleBackColor = True
        '
        'Tastenkombinationen
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(457, 268)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tastenkombinationen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tastenkombinationen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Scan5 As System.Windows.Forms.Button
    Friend WithEvents Scan4 As System.Windows.Forms.Button
    Friend WithEvents Scan3 As System.Windows.Forms.Button
    Friend WithEvents Scan2 As System.Windows.Forms.Button
    Friend WithEvents Scan1 As System.Windows.Forms.Button
    Friend WithEvents txtComb0 As System.Windows.Forms.TextBox
    Friend WithEvents txtComb1 As System.Windows.Forms.TextBox
    Friend WithEvents txtComb2 As System.Windows.Forms.TextBox
    Friend WithEvents txtComb3 As System.Windows.Forms.TextBox
    Friend WithEvents txtComb4 As System.Windows.Forms.TextBox
    Friend WithEvents txtComb5 As System.Windows.Forms.TextBox
    Friend WithEvents txtComb6 As System.Windows.Forms.TextBox
    Friend WithEvents txtComb7 As System.Windows.Forms.TextBox
    Friend WithEvents Scan0 As System.Windows.Forms.Button
    Friend WithEvents Scan7 As System.Windows.Forms.Button
    Friend WithEvents Scan6 As System.Windows.Forms.Button
End Class
