<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ProjectDrive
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProjectDrive))
        Me.RadioButton_install = New System.Windows.Forms.RadioButton()
        Me.RadioButton_mount = New System.Windows.Forms.RadioButton()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.descLabel1 = New System.Windows.Forms.Label()
        Me.RadioButton_extract = New System.Windows.Forms.RadioButton()
        Me.RadioButton_debug = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'RadioButton_install
        '
        Me.RadioButton_install.AutoSize = True
        Me.RadioButton_install.Location = New System.Drawing.Point(27, 25)
        Me.RadioButton_install.Name = "RadioButton_install"
        Me.RadioButton_install.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton_install.TabIndex = 1
        Me.RadioButton_install.TabStop = True
        Me.RadioButton_install.Text = "Install Buldozer"
        Me.RadioButton_install.UseVisualStyleBackColor = True
        '
        'RadioButton_mount
        '
        Me.RadioButton_mount.AutoSize = True
        Me.RadioButton_mount.Location = New System.Drawing.Point(27, 48)
        Me.RadioButton_mount.Name = "RadioButton_mount"
        Me.RadioButton_mount.Size = New System.Drawing.Size(141, 17)
        Me.RadioButton_mount.TabIndex = 2
        Me.RadioButton_mount.TabStop = True
        Me.RadioButton_mount.Text = "Mount the work drive (P)"
        Me.RadioButton_mount.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(15, 146)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(184, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.Location = New System.Drawing.Point(14, 117)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(115, 23)
        Me.btnRun.TabIndex = 5
        Me.btnRun.Text = "Run"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(135, 117)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(64, 23)
        Me.btnHelp.TabIndex = 6
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'descLabel1
        '
        Me.descLabel1.AutoSize = True
        Me.descLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descLabel1.Location = New System.Drawing.Point(12, 9)
        Me.descLabel1.Name = "descLabel1"
        Me.descLabel1.Size = New System.Drawing.Size(92, 13)
        Me.descLabel1.TabIndex = 7
        Me.descLabel1.Text = "Select a mode:"
        '
        'RadioButton_extract
        '
        Me.RadioButton_extract.AutoSize = True
        Me.RadioButton_extract.Location = New System.Drawing.Point(27, 71)
        Me.RadioButton_extract.Name = "RadioButton_extract"
        Me.RadioButton_extract.Size = New System.Drawing.Size(115, 17)
        Me.RadioButton_extract.TabIndex = 3
        Me.RadioButton_extract.TabStop = True
        Me.RadioButton_extract.Text = "Extract Game Data"
        Me.RadioButton_extract.UseVisualStyleBackColor = True
        '
        'RadioButton_debug
        '
        Me.RadioButton_debug.AutoSize = True
        Me.RadioButton_debug.Location = New System.Drawing.Point(27, 94)
        Me.RadioButton_debug.Name = "RadioButton_debug"
        Me.RadioButton_debug.Size = New System.Drawing.Size(85, 17)
        Me.RadioButton_debug.TabIndex = 4
        Me.RadioButton_debug.TabStop = True
        Me.RadioButton_debug.Text = "Show debug"
        Me.RadioButton_debug.UseVisualStyleBackColor = True
        '
        'ProjectDrive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(207, 177)
        Me.Controls.Add(Me.RadioButton_debug)
        Me.Controls.Add(Me.RadioButton_extract)
        Me.Controls.Add(Me.descLabel1)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.RadioButton_mount)
        Me.Controls.Add(Me.RadioButton_install)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProjectDrive"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project Drive"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButton_install As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_mount As System.Windows.Forms.RadioButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents descLabel1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_extract As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_debug As System.Windows.Forms.RadioButton
End Class
