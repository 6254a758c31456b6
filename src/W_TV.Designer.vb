<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class W_TV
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TVChannels = New System.Windows.Forms.ListBox()
        Me.LbxFav1 = New System.Windows.Forms.ListBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.TxtAktifKanalNosu = New System.Windows.Forms.TextBox()
        Me.BtnTV = New System.Windows.Forms.Button()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(174, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        '
        'TVChannels
        '
        Me.TVChannels.FormattingEnabled = True
        Me.TVChannels.Location = New System.Drawing.Point(12, 28)
        Me.TVChannels.Name = "TVChannels"
        Me.TVChannels.Size = New System.Drawing.Size(150, 212)
        Me.TVChannels.TabIndex = 2
        '
        'LbxFav1
        '
        Me.LbxFav1.FormattingEnabled = True
        Me.LbxFav1.Location = New System.Drawing.Point(12, 250)
        Me.LbxFav1.Name = "LbxFav1"
        Me.LbxFav1.Size = New System.Drawing.Size(150, 108)
        Me.LbxFav1.TabIndex = 3
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(174, 28)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(374, 300)
        Me.AxWindowsMediaPlayer1.TabIndex = 4
        '
        'TxtAktifKanalNosu
        '
        Me.TxtAktifKanalNosu.Location = New System.Drawing.Point(174, 338)
        Me.TxtAktifKanalNosu.Name = "TxtAktifKanalNosu"
        Me.TxtAktifKanalNosu.ReadOnly = True
        Me.TxtAktifKanalNosu.Size = New System.Drawing.Size(50, 20)
        Me.TxtAktifKanalNosu.TabIndex = 5
        '
        'BtnTV
        '
        Me.BtnTV.Location = New System.Drawing.Point(236, 336)
        Me.BtnTV.Name = "BtnTV"
        Me.BtnTV.Size = New System.Drawing.Size(100, 23)
        Me.BtnTV.TabIndex = 6
        Me.BtnTV.Text = "TV"
        Me.BtnTV.UseVisualStyleBackColor = True
        '
        'W_TV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 370)
        Me.Controls.Add(Me.BtnTV)
        Me.Controls.Add(Me.TxtAktifKanalNosu)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.LbxFav1)
        Me.Controls.Add(Me.TVChannels)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "W_TV"
        Me.Text = "Online TV"
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TVChannels As System.Windows.Forms.ListBox
    Friend WithEvents LbxFav1 As System.Windows.Forms.ListBox
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents TxtAktifKanalNosu As System.Windows.Forms.TextBox
    Friend WithEvents BtnTV As System.Windows.Forms.Button

End Class
