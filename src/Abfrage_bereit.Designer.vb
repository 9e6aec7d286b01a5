<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Abfrage_bereit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Abfrage_bereit))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAbfrage_starten = New System.Windows.Forms.Button
        Me.btnAbfrage_nicht_starten = New System.Windows.Forms.Button
        Me.cbErneut_erinnern = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Vokabeln stehen zur Abfrage bereit."
        '
        'btnAbfrage_starten
        '
        Me.btnAbfrage_starten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbfrage_starten.Location = New System.Drawing.Point(60, 28)
        Me.btnAbfrage_starten.Name = "btnAbfrage_starten"
        Me.btnAbfrage_starten.Size = New System.Drawing.Size(136, 23)
        Me.btnAbfrage_starten.TabIndex = 2
        Me.btnAbfrage_starten.Text = "OK - Abfrage starten"
        Me.btnAbfrage_starten.UseVisualStyleBackColor = True
        '
        'btnAbfrage_nicht_starten
        '
        Me.btnAbfrage_nicht_starten.Location = New System.Drawing.Point(63, 57)
        Me.btnAbfrage_nicht_starten.Name = "btnAbfrage_nicht_starten"
        Me.btnAbfrage_nicht_starten.Size = New System.Drawing.Size(130, 23)
        Me.btnAbfrage_nicht_starten.TabIndex = 3
        Me.btnAbfrage_nicht_starten.Text = "Jetzt nicht !"
        Me.btnAbfrage_nicht_starten.UseVisualStyleBackColor = True
        '
        'cbErneut_erinnern
        '
        Me.cbErneut_erinnern.AutoSize = True
        Me.cbErneut_erinnern.Location = New System.Drawing.Point(47, 86)
        Me.cbErneut_erinnern.Name = "cbErneut_erinnern"
        Me.cbErneut_erinnern.Size = New System.Drawing.Size(162, 17)
        Me.cbErneut_erinnern.TabIndex = 4
        Me.cbErneut_erinnern.Text = "In 5 Minuten erneut erinnern."
        Me.cbErneut_erinnern.UseVisualStyleBackColor = True
        '
        'Abfrage_bereit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(257, 113)
        Me.Controls.Add(Me.cbErneut_erinnern)
        Me.Controls.Add(Me.btnAbfrage_nicht_starten)
        Me.Controls.Add(Me.btnAbfrage_starten)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Abfrage_bereit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Englisch Vokabel Lernprogramm"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAbfrage_starten As System.Windows.Forms.Button
    Friend WithEvents btnAbfrage_nicht_starten As System.Windows.Forms.Button
    Friend WithEvents cbErneut_erinnern As System.Windows.Forms.CheckBox
End Class
