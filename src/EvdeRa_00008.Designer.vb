<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvdeRa_00008
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Dialog_Name = New System.Windows.Forms.Label()
        Me.TextBox_Hilfe = New System.Windows.Forms.TextBox()
        Me.LinkLabel_Links = New System.Windows.Forms.LinkLabel()
        Me.Button_Schliessen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Dialog_Name
        '
        Me.Label_Dialog_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label_Dialog_Name.Location = New System.Drawing.Point(12, 9)
        Me.Label_Dialog_Name.Name = "Label_Dialog_Name"
        Me.Label_Dialog_Name.Size = New System.Drawing.Size(460, 24)
        '
        'TextBox_Hilfe
        '
        Me.TextBox_Hilfe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Hilfe.Location = New System.Drawing.Point(12, 36)
        Me.TextBox_Hilfe.Multiline = True
        Me.TextBox_Hilfe.Name = "TextBox_Hilfe"
        Me.TextBox_Hilfe.ReadOnly = True
        Me.TextBox_Hilfe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Hilfe.Size = New System.Drawing.Size(460, 200)
        '
        'LinkLabel_Links
        '
        Me.LinkLabel_Links.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel_Links.Location = New System.Drawing.Point(12, 242)
        Me.LinkLabel_Links.Name = "LinkLabel_Links"
        Me.LinkLabel_Links.Size = New System.Drawing.Size(379, 36)
        '
        'Button_Schliessen
        '
        Me.Button_Schliessen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Schliessen.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_Schliessen.Location = New System.Drawing.Point(397, 245)
        Me.Button_Schliessen.Name = "Button_Schliessen"
        Me.Button_Schliessen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Schliessen.Text = "Schließen"
        '
        'EvdeRa_00008
        '
        Me.AcceptButton = Me.Button_Schliessen
        Me.CancelButton = Me.Button_Schliessen
        Me.ClientSize = New System.Drawing.Size(484, 281)
        Me.Controls.Add(Me.Label_Dialog_Name)
        Me.Controls.Add(Me.TextBox_Hilfe)
        Me.Controls.Add(Me.LinkLabel_Links)
        Me.Controls.Add(Me.Button_Schliessen)
        Me.MinimizeBox = False
        Me.Name = "EvdeRa_00008"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hilfe-Assistent"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label_Dialog_Name As System.Windows.Forms.Label
    Friend WithEvents TextBox_Hilfe As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel_Links As System.Windows.Forms.LinkLabel
    Friend WithEvents Button_Schliessen As System.Windows.Forms.Button
End Class
