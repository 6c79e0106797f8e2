<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.BTN_Register = New System.Windows.Forms.Button()
        Me.BTN_Cancel = New System.Windows.Forms.Button()
        Me.GetFilePath = New System.Windows.Forms.OpenFileDialog()
        Me.PathToPDrive = New System.Windows.Forms.TextBox()
        Me.PathToA3 = New System.Windows.Forms.TextBox()
        Me.PathToPoseidon = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Default_PathToPDrive = New System.Windows.Forms.CheckBox()
        Me.Browse_PathToPDrive = New System.Windows.Forms.Button()
        Me.Browse_PathToA3 = New System.Windows.Forms.Button()
        Me.Default_PathToA3 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Browse_PathToPoseidon = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GetFolderPath = New System.Windows.Forms.FolderBrowserDialog()
        Me.UseDiagExe = New System.Windows.Forms.CheckBox()
        Me.ToolTipHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'BTN_Register
        '
        Me.BTN_Register.Location = New System.Drawing.Point(8, 196)
        Me.BTN_Register.Name = "BTN_Register"
        Me.BTN_Register.Size = New System.Drawing.Size(180, 23)
        Me.BTN_Register.TabIndex = 1
        Me.BTN_Register.Text = "&Register"
        Me.BTN_Register.UseVisualStyleBackColor = True
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_Cancel.Location = New System.Drawing.Point(268, 196)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(180, 23)
        Me.BTN_Cancel.TabIndex = 2
        Me.BTN_Cancel.Text = "&Cancel"
        Me.BTN_Cancel.UseVisualStyleBackColor = True
        '
        'GetFilePath
        '
        Me.GetFilePath.FileName = "OpenFileSource"
        Me.GetFilePath.Title = "Select path"
        '
        'PathToPDrive
        '
        Me.PathToPDrive.Location = New System.Drawing.Point(8, 78)
        Me.PathToPDrive.Name = "PathToPDrive"
        Me.PathToPDrive.Size = New System.Drawing.Size(411, 20)
        Me.PathToPDrive.TabIndex = 6
        '
        'PathToA3
        '
        Me.PathToA3.Location = New System.Drawing.Point(8, 29)
        Me.PathToA3.Name = "PathToA3"
        Me.PathToA3.Size = New System.Drawing.Size(411, 20)
        Me.PathToA3.TabIndex = 6
        '
        'PathToPoseidon
        '
        Me.PathToPoseidon.Location = New System.Drawing.Point(8, 161)
        Me.PathToPoseidon.Name = "PathToPoseidon"
        Me.PathToPoseidon.Size = New System.Drawing.Size(411, 20)
        Me.PathToPoseidon.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Path to your P Drive"
        '
        'Default_PathToPDrive
        '
        Me.Default_PathToPDrive.AutoSize = True
        Me.Default_PathToPDrive.Location = New System.Drawing.Point(367, 57)
        Me.Default_PathToPDrive.Name = "Default_PathToPDrive"
        Me.Default_PathToPDrive.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Default_PathToPDrive.Size = New System.Drawing.Size(80, 17)
        Me.Default_PathToPDrive.TabIndex = 7
        Me.Default_PathToPDrive.Text = "Use default"
        Me.Default_PathToPDrive.UseVisualStyleBackColor = True
        '
        'Browse_PathToPDrive
        '
        Me.Browse_PathToPDrive.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Browse_PathToPDrive.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browse_PathToPDrive.Image = My.Resources.Resources.folder
        Me.Browse_PathToPDrive.Location = New System.Drawing.Point(425, 76)
        Me.Browse_PathToPDrive.Name = "Browse_PathToPDrive"
        Me.Browse_PathToPDrive.Size = New System.Drawing.Size(23, 23)
        Me.Browse_PathToPDrive.TabIndex = 8
        Me.Browse_PathToPDrive.UseVisualStyleBackColor = True
        '
        'Browse_PathToA3
        '
        Me.Browse_PathToA3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Browse_PathToA3.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browse_PathToA3.Image = My.Resources.Resources.folder
        Me.Browse_PathToA3.Location = New System.Drawing.Point(425, 27)
        Me.Browse_PathToA3.Name = "Browse_PathToA3"
        Me.Browse_PathToA3.Size = New System.Drawing.Size(23, 23)
        Me.Browse_PathToA3.TabIndex = 8
        Me.Browse_PathToA3.UseVisualStyleBackColor = True
        '
        'Default_PathToA3
        '
        Me.Default_PathToA3.AutoSize = True
        Me.Default_PathToA3.Location = New System.Drawing.Point(367, 8)
        Me.Default_PathToA3.Name = "Default_PathToA3"
        Me.Default_PathToA3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Default_PathToA3.Size = New System.Drawing.Size(80, 17)
        Me.Default_PathToA3.TabIndex = 7
        Me.Default_PathToA3.Text = "Use default"
        Me.Default_PathToA3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Path to Arma 3 Directory"
        '
        'Browse_PathToPoseidon
        '
        Me.Browse_PathToPoseidon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Browse_PathToPoseidon.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browse_PathToPoseidon.Image = My.Resources.Resources.folder
        Me.Browse_PathToPoseidon.Location = New System.Drawing.Point(425, 159)
        Me.Browse_PathToPoseidon.Name = "Browse_PathToPoseidon"
        Me.Browse_PathToPoseidon.Size = New System.Drawing.Size(23, 25)
        Me.Browse_PathToPoseidon.TabIndex = 19
        Me.Browse_PathToPoseidon.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Path to Poseidon Tools"
        '
        'UseDiagExe
        '
        Me.UseDiagExe.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UseDiagExe.Location = New System.Drawing.Point(8, 105)
        Me.UseDiagExe.Name = "UseDiagExe"
        Me.UseDiagExe.Size = New System.Drawing.Size(437, 24)
        Me.UseDiagExe.TabIndex = 20
        Me.UseDiagExe.Text = "Buldozer: Use the Diagnostic executable when available"
        Me.ToolTipHelp.SetToolTip(Me.UseDiagExe, "The path to the Arma 3 Directory must be point an install from the development bra" &
        "nch")
        Me.UseDiagExe.UseVisualStyleBackColor = True
        Me.UseDiagExe.Visible = False
        '
        'Options
        '
        Me.AcceptButton = Me.BTN_Register
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_Cancel
        Me.ClientSize = New System.Drawing.Size(457, 230)
        Me.Controls.Add(Me.UseDiagExe)
        Me.Controls.Add(Me.Browse_PathToPoseidon)
        Me.Controls.Add(Me.PathToPoseidon)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Browse_PathToPDrive)
        Me.Controls.Add(Me.Browse_PathToA3)
        Me.Controls.Add(Me.Default_PathToPDrive)
        Me.Controls.Add(Me.Default_PathToA3)
        Me.Controls.Add(Me.PathToPDrive)
        Me.Controls.Add(Me.PathToA3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BTN_Cancel)
        Me.Controls.Add(Me.BTN_Register)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BTN_Register As Button
    Friend WithEvents BTN_Cancel As Button
    Friend WithEvents GetFilePath As OpenFileDialog
    Friend WithEvents Label3 As Label
    Friend WithEvents PathToPDrive As TextBox
    Friend WithEvents Default_PathToPDrive As CheckBox
    Private WithEvents Browse_PathToPDrive As Button
    Private WithEvents Browse_PathToA3 As Button
    Friend WithEvents Default_PathToA3 As CheckBox
    Friend WithEvents PathToA3 As TextBox
    Friend WithEvents Label1 As Label
    Private WithEvents Browse_PathToPoseidon As Button
    Friend WithEvents PathToPoseidon As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents GetFolderPath As FolderBrowserDialog
    Friend WithEvents UseDiagExe As CheckBox
    Friend WithEvents ToolTipHelp As ToolTip
End Class
