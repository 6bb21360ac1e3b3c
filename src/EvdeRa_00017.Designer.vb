<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_00017
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Benutzer = New System.Windows.Forms.Label()
        Me.Label_Betriebsjahre = New System.Windows.Forms.Label()
        Me.DataGridView_Betriebsjahre = New System.Windows.Forms.DataGridView()
        Me.Label_Gruppen = New System.Windows.Forms.Label()
        Me.DataGridView_Gruppen = New System.Windows.Forms.DataGridView()
        Me.Button_Schliessen = New System.Windows.Forms.Button()
        CType(Me.DataGridView_Betriebsjahre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_Gruppen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Benutzer
        '
        Me.Label_Benutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label_Benutzer.Location = New System.Drawing.Point(12, 9)
        Me.Label_Benutzer.Name = "Label_Benutzer"
        Me.Label_Benutzer.Size = New System.Drawing.Size(560, 22)
        '
        'Label_Betriebsjahre
        '
        Me.Label_Betriebsjahre.AutoSize = True
        Me.Label_Betriebsjahre.Location = New System.Drawing.Point(12, 38)
        Me.Label_Betriebsjahre.Name = "Label_Betriebsjahre"
        Me.Label_Betriebsjahre.Text = "Zuletzt von Ihnen bearbeitete Betriebe und Bezugsjahre:"
        '
        'DataGridView_Betriebsjahre
        '
        Me.DataGridView_Betriebsjahre.AllowUserToAddRows = False
        Me.DataGridView_Betriebsjahre.AllowUserToDeleteRows = False
        Me.DataGridView_Betriebsjahre.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView_Betriebsjahre.Location = New System.Drawing.Point(12, 56)
        Me.DataGridView_Betriebsjahre.Name = "DataGridView_Betriebsjahre"
        Me.DataGridView_Betriebsjahre.ReadOnly = True
        Me.DataGridView_Betriebsjahre.RowHeadersVisible = False
        Me.DataGridView_Betriebsjahre.Size = New System.Drawing.Size(560, 150)
        '
        'Label_Gruppen
        '
        Me.Label_Gruppen.AutoSize = True
        Me.Label_Gruppen.Location = New System.Drawing.Point(12, 216)
        Me.Label_Gruppen.Name = "Label_Gruppen"
        Me.Label_Gruppen.Text = "Von Ihnen angelegte Gruppen und Vergleichswerte:"
        '
        'DataGridView_Gruppen
        '
        Me.DataGridView_Gruppen.AllowUserToAddRows = False
        Me.DataGridView_Gruppen.AllowUserToDeleteRows = False
        Me.DataGridView_Gruppen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView_Gruppen.Location = New System.Drawing.Point(12, 234)
        Me.DataGridView_Gruppen.Name = "DataGridView_Gruppen"
        Me.DataGridView_Gruppen.ReadOnly = True
        Me.DataGridView_Gruppen.RowHeadersVisible = False
        Me.DataGridView_Gruppen.Size = New System.Drawing.Size(560, 150)
        '
        'Button_Schliessen
        '
        Me.Button_Schliessen.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_Schliessen.Location = New System.Drawing.Point(497, 394)
        Me.Button_Schliessen.Name = "Button_Schliessen"
        Me.Button_Schliessen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Schliessen.Text = "Schließen"
        '
        'EvdeRa_00017
        '
        Me.AcceptButton = Me.Button_Schliessen
        Me.CancelButton = Me.Button_Schliessen
        Me.ClientSize = New System.Drawing.Size(584, 427)
        Me.Controls.Add(Me.Label_Benutzer)
        Me.Controls.Add(Me.Label_Betriebsjahre)
        Me.Controls.Add(Me.DataGridView_Betriebsjahre)
        Me.Controls.Add(Me.Label_Gruppen)
        Me.Controls.Add(Me.DataGridView_Gruppen)
        Me.Controls.Add(Me.Button_Schliessen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_00017"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ihre Beraterdetails"
        CType(Me.DataGridView_Betriebsjahre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_Gruppen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label_Benutzer As System.Windows.Forms.Label
    Friend WithEvents Label_Betriebsjahre As System.Windows.Forms.Label
    Friend WithEvents DataGridView_Betriebsjahre As System.Windows.Forms.DataGridView
    Friend WithEvents Label_Gruppen As System.Windows.Forms.Label
    Friend WithEvents DataGridView_Gruppen As System.Windows.Forms.DataGridView
    Friend WithEvents Button_Schliessen As System.Windows.Forms.Button
End Class
