<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class license
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(license))
        Me.btn_AgreeEULA = New System.Windows.Forms.Button()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.btn_disagreeOrHide = New System.Windows.Forms.Button()
        Me.LicenseText = New System.Windows.Forms.Label()
        Me.LicenseContainer = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'btn_AgreeEULA
        '
        Me.btn_AgreeEULA.BackColor = System.Drawing.SystemColors.Control
        Me.btn_AgreeEULA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AgreeEULA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btn_AgreeEULA.ForeColor = System.Drawing.Color.DarkGreen
        Me.btn_AgreeEULA.Location = New System.Drawing.Point(701, 482)
        Me.btn_AgreeEULA.Name = "btn_AgreeEULA"
        Me.btn_AgreeEULA.Size = New System.Drawing.Size(75, 29)
        Me.btn_AgreeEULA.TabIndex = 13
        Me.btn_AgreeEULA.Text = "Yes"
        Me.btn_AgreeEULA.UseVisualStyleBackColor = False
        '
        'btn_disagreeOrHide
        '
        Me.btn_disagreeOrHide.BackColor = System.Drawing.SystemColors.Control
        Me.btn_disagreeOrHide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_disagreeOrHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btn_disagreeOrHide.ForeColor = System.Drawing.Color.DarkRed
        Me.btn_disagreeOrHide.Location = New System.Drawing.Point(620, 482)
        Me.btn_disagreeOrHide.Name = "btn_disagreeOrHide"
        Me.btn_disagreeOrHide.Size = New System.Drawing.Size(75, 29)
        Me.btn_disagreeOrHide.TabIndex = 14
        Me.btn_disagreeOrHide.Text = "No"
        Me.btn_disagreeOrHide.UseVisualStyleBackColor = False
        '
        'LicenseText
        '
        Me.LicenseText.Location = New System.Drawing.Point(12, 482)
        Me.LicenseText.Name = "LicenseText"
        Me.LicenseText.Size = New System.Drawing.Size(602, 29)
        Me.LicenseText.TabIndex = 15
        Me.LicenseText.Text = "Do you accept all the terms of the provided agreement? If you choose No, the prog" &
    "ram will not start. To use this program, you must accept this agreement"
        '
        'LicenseContainer
        '
        Me.LicenseContainer.BackColor = System.Drawing.Color.White
        Me.LicenseContainer.Location = New System.Drawing.Point(12, 12)
        Me.LicenseContainer.Name = "LicenseContainer"
        Me.LicenseContainer.ReadOnly = True
        Me.LicenseContainer.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.LicenseContainer.Size = New System.Drawing.Size(764, 464)
        Me.LicenseContainer.TabIndex = 16
        Me.LicenseContainer.Text = resources.GetString("LicenseContainer.Text")
        '
        'license
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(788, 521)
        Me.ControlBox = False
        Me.Controls.Add(Me.LicenseContainer)
        Me.Controls.Add(Me.LicenseText)
        Me.Controls.Add(Me.btn_disagreeOrHide)
        Me.Controls.Add(Me.btn_AgreeEULA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "license"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "End-user license agreement"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_AgreeEULA As System.Windows.Forms.Button
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents btn_disagreeOrHide As System.Windows.Forms.Button
    Friend WithEvents LicenseText As System.Windows.Forms.Label
    Friend WithEvents LicenseContainer As System.Windows.Forms.RichTextBox
End Class
