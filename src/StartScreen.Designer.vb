<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartScreen
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartScreen))
        Me.l_validate = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.l_registry = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.l_integrity = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.l_pdrive = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.l_license = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.delay = New System.Windows.Forms.Timer(Me.components)
        Me.l_ui = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.l_version = New System.Windows.Forms.Label()
        Me.l_Dependencies = New System.Windows.Forms.Label()
        Me.Dependencies = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'l_validate
        '
        Me.l_validate.BackColor = System.Drawing.Color.Black
        Me.l_validate.Image = CType(resources.GetObject("l_validate.Image"), System.Drawing.Image)
        Me.l_validate.Location = New System.Drawing.Point(184, 201)
        Me.l_validate.Margin = New System.Windows.Forms.Padding(0)
        Me.l_validate.Name = "l_validate"
        Me.l_validate.Size = New System.Drawing.Size(32, 32)
        Me.l_validate.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(34, 201)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.MaximumSize = New System.Drawing.Size(150, 32)
        Me.Label11.MinimumSize = New System.Drawing.Size(150, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 32)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Validation"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_registry
        '
        Me.l_registry.BackColor = System.Drawing.Color.Black
        Me.l_registry.Image = CType(resources.GetObject("l_registry.Image"), System.Drawing.Image)
        Me.l_registry.Location = New System.Drawing.Point(184, 169)
        Me.l_registry.Margin = New System.Windows.Forms.Padding(0)
        Me.l_registry.Name = "l_registry"
        Me.l_registry.Size = New System.Drawing.Size(32, 32)
        Me.l_registry.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(34, 169)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.MaximumSize = New System.Drawing.Size(150, 32)
        Me.Label9.MinimumSize = New System.Drawing.Size(150, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 32)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Registry"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_integrity
        '
        Me.l_integrity.BackColor = System.Drawing.Color.Black
        Me.l_integrity.Image = CType(resources.GetObject("l_integrity.Image"), System.Drawing.Image)
        Me.l_integrity.Location = New System.Drawing.Point(184, 137)
        Me.l_integrity.Margin = New System.Windows.Forms.Padding(0)
        Me.l_integrity.Name = "l_integrity"
        Me.l_integrity.Size = New System.Drawing.Size(32, 32)
        Me.l_integrity.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(34, 137)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.MaximumSize = New System.Drawing.Size(150, 32)
        Me.Label7.MinimumSize = New System.Drawing.Size(150, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 32)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Integrity"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_pdrive
        '
        Me.l_pdrive.BackColor = System.Drawing.Color.Black
        Me.l_pdrive.Image = CType(resources.GetObject("l_pdrive.Image"), System.Drawing.Image)
        Me.l_pdrive.Location = New System.Drawing.Point(184, 105)
        Me.l_pdrive.Margin = New System.Windows.Forms.Padding(0)
        Me.l_pdrive.Name = "l_pdrive"
        Me.l_pdrive.Size = New System.Drawing.Size(32, 32)
        Me.l_pdrive.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(34, 105)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.MaximumSize = New System.Drawing.Size(150, 32)
        Me.Label5.MinimumSize = New System.Drawing.Size(150, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 32)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Drive P"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_license
        '
        Me.l_license.BackColor = System.Drawing.Color.Black
        Me.l_license.Image = CType(resources.GetObject("l_license.Image"), System.Drawing.Image)
        Me.l_license.Location = New System.Drawing.Point(184, 9)
        Me.l_license.Margin = New System.Windows.Forms.Padding(0)
        Me.l_license.Name = "l_license"
        Me.l_license.Size = New System.Drawing.Size(32, 32)
        Me.l_license.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(34, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.MaximumSize = New System.Drawing.Size(150, 32)
        Me.Label1.MinimumSize = New System.Drawing.Size(150, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 32)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "License"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(-2, 274)
        Me.ProgressBar1.Maximum = 6
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(504, 10)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 17
        Me.ProgressBar1.Visible = False
        '
        'delay
        '
        '
        'l_ui
        '
        Me.l_ui.BackColor = System.Drawing.Color.Black
        Me.l_ui.Image = CType(resources.GetObject("l_ui.Image"), System.Drawing.Image)
        Me.l_ui.Location = New System.Drawing.Point(184, 73)
        Me.l_ui.Margin = New System.Windows.Forms.Padding(0)
        Me.l_ui.Name = "l_ui"
        Me.l_ui.Size = New System.Drawing.Size(32, 32)
        Me.l_ui.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(34, 73)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.MaximumSize = New System.Drawing.Size(150, 32)
        Me.Label6.MinimumSize = New System.Drawing.Size(150, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 32)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Interface"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 250)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(502, 20)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Arma 3 Community Tools"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(502, 250)
        Me.Label3.TabIndex = 28
        '
        'l_version
        '
        Me.l_version.BackColor = System.Drawing.Color.Black
        Me.l_version.Location = New System.Drawing.Point(402, 253)
        Me.l_version.Name = "l_version"
        Me.l_version.Size = New System.Drawing.Size(100, 15)
        Me.l_version.TabIndex = 32
        Me.l_version.Text = "0.72"
        Me.l_version.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'l_Dependencies
        '
        Me.l_Dependencies.BackColor = System.Drawing.Color.Black
        Me.l_Dependencies.Image = CType(resources.GetObject("l_Dependencies.Image"), System.Drawing.Image)
        Me.l_Dependencies.Location = New System.Drawing.Point(184, 41)
        Me.l_Dependencies.Margin = New System.Windows.Forms.Padding(0)
        Me.l_Dependencies.Name = "l_Dependencies"
        Me.l_Dependencies.Size = New System.Drawing.Size(32, 32)
        Me.l_Dependencies.TabIndex = 34
        '
        'Dependencies
        '
        Me.Dependencies.BackColor = System.Drawing.Color.Black
        Me.Dependencies.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dependencies.ForeColor = System.Drawing.Color.White
        Me.Dependencies.Location = New System.Drawing.Point(34, 41)
        Me.Dependencies.Margin = New System.Windows.Forms.Padding(0)
        Me.Dependencies.MaximumSize = New System.Drawing.Size(150, 32)
        Me.Dependencies.MinimumSize = New System.Drawing.Size(150, 32)
        Me.Dependencies.Name = "Dependencies"
        Me.Dependencies.Size = New System.Drawing.Size(150, 32)
        Me.Dependencies.TabIndex = 33
        Me.Dependencies.Text = "Dependencies"
        Me.Dependencies.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StartScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(502, 292)
        Me.ControlBox = False
        Me.Controls.Add(Me.l_Dependencies)
        Me.Controls.Add(Me.Dependencies)
        Me.Controls.Add(Me.l_version)
        Me.Controls.Add(Me.l_validate)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.l_registry)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.l_integrity)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.l_pdrive)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.l_license)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.l_ui)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StartScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Initialization..."
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents l_validate As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents l_registry As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents l_integrity As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents l_pdrive As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents l_license As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents delay As System.Windows.Forms.Timer
    Friend WithEvents l_ui As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents l_version As System.Windows.Forms.Label
    Friend WithEvents l_Dependencies As System.Windows.Forms.Label
    Friend WithEvents Dependencies As System.Windows.Forms.Label

End Class
