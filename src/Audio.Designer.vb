<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Audio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Audio))
        Me.btn_WAVToLIP = New System.Windows.Forms.Button()
        Me.btn_WAVToWSS = New System.Windows.Forms.Button()
        Me.btn_WSSDecoder = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btn_WAVToLIP
        '
        Me.btn_WAVToLIP.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_WAVToLIP.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WAVToLIP.Location = New System.Drawing.Point(12, 12)
        Me.btn_WAVToLIP.Name = "btn_WAVToLIP"
        Me.btn_WAVToLIP.Size = New System.Drawing.Size(169, 23)
        Me.btn_WAVToLIP.TabIndex = 5
        Me.btn_WAVToLIP.Text = "WAVToLIP"
        Me.ToolTip1.SetToolTip(Me.btn_WAVToLIP, "WavToLip is an application that generates a lip files (*.lip) from wav files (*.w" & _
        "av)")
        Me.btn_WAVToLIP.UseVisualStyleBackColor = True
        '
        'btn_WAVToWSS
        '
        Me.btn_WAVToWSS.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_WAVToWSS.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WAVToWSS.Location = New System.Drawing.Point(12, 41)
        Me.btn_WAVToWSS.Name = "btn_WAVToWSS"
        Me.btn_WAVToWSS.Size = New System.Drawing.Size(169, 23)
        Me.btn_WAVToWSS.TabIndex = 6
        Me.btn_WAVToWSS.Text = "WAVToWSS"
        Me.ToolTip1.SetToolTip(Me.btn_WAVToWSS, "WavToLip is an application that generates WSS from a WAV")
        Me.btn_WAVToWSS.UseVisualStyleBackColor = True
        '
        'btn_WSSDecoder
        '
        Me.btn_WSSDecoder.BackgroundImage = My.Resources.Resources.btn_default
        Me.btn_WSSDecoder.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WSSDecoder.Location = New System.Drawing.Point(12, 70)
        Me.btn_WSSDecoder.Name = "btn_WSSDecoder"
        Me.btn_WSSDecoder.Size = New System.Drawing.Size(169, 23)
        Me.btn_WSSDecoder.TabIndex = 7
        Me.btn_WSSDecoder.Text = "WSSDecoder"
        Me.ToolTip1.SetToolTip(Me.btn_WSSDecoder, "Convert (decode) WSS file into WAV")
        Me.btn_WSSDecoder.UseVisualStyleBackColor = True
        '
        'Audio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(191, 105)
        Me.Controls.Add(Me.btn_WSSDecoder)
        Me.Controls.Add(Me.btn_WAVToWSS)
        Me.Controls.Add(Me.btn_WAVToLIP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Audio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sound Tools"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents btn_WAVToLIP As System.Windows.Forms.Button
    Private WithEvents btn_WAVToWSS As System.Windows.Forms.Button
    Private WithEvents btn_WSSDecoder As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
