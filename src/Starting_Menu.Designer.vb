<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Starting_Menu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Starting_Menu))
        Me.Close = New System.Windows.Forms.Button()
        Me.QuabeTro = New System.Windows.Forms.Button()
        Me.CTC_Runtime = New System.Windows.Forms.Button()
        Me.CTC_Streamer = New System.Windows.Forms.Button()
        Me.CTC_Practice = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Close
        '
        Me.Close.BackColor = System.Drawing.Color.PaleVioletRed
        Me.Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close.Location = New System.Drawing.Point(390, 432)
        Me.Close.Margin = New System.Windows.Forms.Padding(2)
        Me.Close.Name = "Close"
        Me.Close.Size = New System.Drawing.Size(219, 82)
        Me.Close.TabIndex = 4
        Me.Close.Text = "&Close"
        Me.Close.UseVisualStyleBackColor = False
        '
        'QuabeTro
        '
        Me.QuabeTro.BackColor = System.Drawing.Color.Turquoise
        Me.QuabeTro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuabeTro.Location = New System.Drawing.Point(390, 32)
        Me.QuabeTro.Margin = New System.Windows.Forms.Padding(2)
        Me.QuabeTro.Name = "QuabeTro"
        Me.QuabeTro.Size = New System.Drawing.Size(219, 82)
        Me.QuabeTro.TabIndex = 0
        Me.QuabeTro.Text = "&QuabeTro"
        Me.QuabeTro.UseVisualStyleBackColor = False
        '
        'CTC_Runtime
        '
        Me.CTC_Runtime.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CTC_Runtime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTC_Runtime.Location = New System.Drawing.Point(390, 131)
        Me.CTC_Runtime.Margin = New System.Windows.Forms.Padding(2)
        Me.CTC_Runtime.Name = "CTC_Runtime"
        Me.CTC_Runtime.Size = New System.Drawing.Size(219, 82)
        Me.CTC_Runtime.TabIndex = 1
        Me.CTC_Runtime.Text = "&CTC Runtime"
        Me.CTC_Runtime.UseVisualStyleBackColor = False
        '
        'CTC_Streamer
        '
        Me.CTC_Streamer.BackColor = System.Drawing.Color.LemonChiffon
        Me.CTC_Streamer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTC_Streamer.Location = New System.Drawing.Point(390, 232)
        Me.CTC_Streamer.Margin = New System.Windows.Forms.Padding(2)
        Me.CTC_Streamer.Name = "CTC_Streamer"
        Me.CTC_Streamer.Size = New System.Drawing.Size(219, 82)
        Me.CTC_Streamer.TabIndex = 2
        Me.CTC_Streamer.Text = "&CTC Streamer"
        Me.CTC_Streamer.UseVisualStyleBackColor = False
        '
        'CTC_Practice
        '
        Me.CTC_Practice.BackColor = System.Drawing.Color.Plum
        Me.CTC_Practice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTC_Practice.Location = New System.Drawing.Point(390, 332)
        Me.CTC_Practice.Margin = New System.Windows.Forms.Padding(2)
        Me.CTC_Practice.Name = "CTC_Practice"
        Me.CTC_Practice.Size = New System.Drawing.Size(219, 82)
        Me.CTC_Practice.TabIndex = 3
        Me.CTC_Practice.Text = "&CTC Practice"
        Me.CTC_Practice.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(510, 535)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 5
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.InitialImage = CType(resources.GetObject("LogoPictureBox.InitialImage"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(32, 222)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(325, 291)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 91
        Me.LogoPictureBox.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.QuabeTro_Letterhead
        Me.PictureBox2.Location = New System.Drawing.Point(32, 32)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(325, 181)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 87
        Me.PictureBox2.TabStop = False
        '
        'Starting_Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightCyan
        Me.ClientSize = New System.Drawing.Size(660, 564)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CTC_Practice)
        Me.Controls.Add(Me.CTC_Streamer)
        Me.Controls.Add(Me.CTC_Runtime)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.Close)
        Me.Controls.Add(Me.QuabeTro)
        Me.Controls.Add(Me.PictureBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Starting_Menu"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QuabeTro Starting Menu"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Close As Button
    Friend WithEvents QuabeTro As Button
    Friend WithEvents LogoPictureBox As PictureBox
    Friend WithEvents CTC_Runtime As Button
    Friend WithEvents CTC_Streamer As Button
    Friend WithEvents CTC_Practice As Button
    Friend WithEvents Label2 As Label
End Class
