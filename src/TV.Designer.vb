<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TV))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Geri = New System.Windows.Forms.ToolStripDropDownButton()
        Me.KanalSıraNoGirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖncekiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SonrakiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeAcikYazi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mmsbilgi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TTMMSBilgi = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.LbxKanallar = New System.Windows.Forms.ListBox()
        Me.TxtKanalNo = New System.Windows.Forms.TextBox()
        Me.tvmedia = New AxWMPLib.AxWindowsMediaPlayer()
        Me.rtmci = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.RbFav1 = New System.Windows.Forms.RadioButton()
        Me.RBTumu = New System.Windows.Forms.RadioButton()
        Me.LbxFav1 = New System.Windows.Forms.ListBox()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.tvmedia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rtmci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Geri, Me.mmsbilgi})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 263)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(378, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Geri
        '
        Me.Geri.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Geri.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KanalSıraNoGirToolStripMenuItem, Me.ÖncekiToolStripMenuItem, Me.SonrakiToolStripMenuItem, Me.ListeAcikYazi})
        Me.Geri.Image = CType(resources.GetObject("Geri.Image"), System.Drawing.Image)
        Me.Geri.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Geri.Name = "Geri"
        Me.Geri.Size = New System.Drawing.Size(29, 20)
        Me.Geri.Text = "<"
        '
        'KanalSıraNoGirToolStripMenuItem
        '
        Me.KanalSıraNoGirToolStripMenuItem.Name = "KanalSıraNoGirToolStripMenuItem"
        Me.KanalSıraNoGirToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.KanalSıraNoGirToolStripMenuItem.Text = "Kanal Sıra No Gir"
        '
        'ÖncekiToolStripMenuItem
        '
        Me.ÖncekiToolStripMenuItem.Image = My.Resources.Resources.geri
        Me.ÖncekiToolStripMenuItem.Name = "ÖncekiToolStripMenuItem"
        Me.ÖncekiToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ÖncekiToolStripMenuItem.Text = "Önceki"
        '
        'SonrakiToolStripMenuItem
        '
        Me.SonrakiToolStripMenuItem.Image = My.Resources.Resources.ileri
        Me.SonrakiToolStripMenuItem.Name = "SonrakiToolStripMenuItem"
        Me.SonrakiToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.SonrakiToolStripMenuItem.Text = "Sonraki"
        '
        'ListeAcikYazi
        '
        Me.ListeAcikYazi.Name = "ListeAcikYazi"
        Me.ListeAcikYazi.Size = New System.Drawing.Size(162, 22)
        Me.ListeAcikYazi.Text = "Listeyi göster"
        '
        'mmsbilgi
        '
        Me.mmsbilgi.ForeColor = System.Drawing.Color.White
        Me.mmsbilgi.Name = "mmsbilgi"
        Me.mmsbilgi.Size = New System.Drawing.Size(121, 17)
        Me.mmsbilgi.Text = "ToolStripStatusLabel1"
        '
        'TTMMSBilgi
        '
        Me.TTMMSBilgi.ToolTipTitle = "Yayın Linki"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SplitContainer1.Panel1.Controls.Add(Me.LbxFav1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LbxKanallar)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RbFav1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBTumu)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Splitter2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TxtKanalNo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tvmedia)
        Me.SplitContainer1.Panel2.Controls.Add(Me.rtmci)
        Me.SplitContainer1.Size = New System.Drawing.Size(378, 263)
        Me.SplitContainer1.SplitterDistance = 117
        Me.SplitContainer1.TabIndex = 10
        '
        'LbxKanallar
        '
        Me.LbxKanallar.BackColor = System.Drawing.Color.Teal
        Me.LbxKanallar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxKanallar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LbxKanallar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LbxKanallar.FormattingEnabled = True
        Me.LbxKanallar.ItemHeight = 12
        Me.LbxKanallar.Location = New System.Drawing.Point(0, 23)
        Me.LbxKanallar.Name = "LbxKanallar"
        Me.LbxKanallar.Size = New System.Drawing.Size(117, 240)
        Me.LbxKanallar.TabIndex = 0
        '
        'TxtKanalNo
        '
        Me.TxtKanalNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtKanalNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtKanalNo.ForeColor = System.Drawing.Color.Red
        Me.TxtKanalNo.Location = New System.Drawing.Point(94, 95)
        Me.TxtKanalNo.Name = "TxtKanalNo"
        Me.TxtKanalNo.Size = New System.Drawing.Size(75, 38)
        Me.TxtKanalNo.TabIndex = 10
        Me.TxtKanalNo.Visible = False
        '
        'tvmedia
        '
        Me.tvmedia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvmedia.Enabled = True
        Me.tvmedia.Location = New System.Drawing.Point(0, 0)
        Me.tvmedia.Name = "tvmedia"
        Me.tvmedia.OcxState = CType(resources.GetObject("tvmedia.OcxState"), System.Windows.Forms.AxHost.State)
        Me.tvmedia.Size = New System.Drawing.Size(257, 263)
        Me.tvmedia.TabIndex = 12
        '
        'rtmci
        '
        Me.rtmci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtmci.Enabled = True
        Me.rtmci.Location = New System.Drawing.Point(0, 0)
        Me.rtmci.Name = "rtmci"
        Me.rtmci.OcxState = CType(resources.GetObject("rtmci.OcxState"), System.Windows.Forms.AxHost.State)
        Me.rtmci.Size = New System.Drawing.Size(257, 263)
        Me.rtmci.TabIndex = 11
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(117, 23)
        Me.Splitter2.TabIndex = 35
        Me.Splitter2.TabStop = False
        '
        'RbFav1
        '
        Me.RbFav1.AutoSize = True
        Me.RbFav1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RbFav1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbFav1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RbFav1.Location = New System.Drawing.Point(57, 3)
        Me.RbFav1.Name = "RbFav1"
        Me.RbFav1.Size = New System.Drawing.Size(56, 16)
        Me.RbFav1.TabIndex = 38
        Me.RbFav1.Text = "Favori"
        Me.RbFav1.UseVisualStyleBackColor = False
        '
        'RBTumu
        '
        Me.RBTumu.AutoSize = True
        Me.RBTumu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RBTumu.Checked = True
        Me.RBTumu.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBTumu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RBTumu.Location = New System.Drawing.Point(2, 3)
        Me.RBTumu.Name = "RBTumu"
        Me.RBTumu.Size = New System.Drawing.Size(50, 16)
        Me.RBTumu.TabIndex = 37
        Me.RBTumu.TabStop = True
        Me.RBTumu.Text = "Tümü"
        Me.RBTumu.UseVisualStyleBackColor = False
        '
        'LbxFav1
        '
        Me.LbxFav1.BackColor = System.Drawing.Color.Teal
        Me.LbxFav1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxFav1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LbxFav1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LbxFav1.FormattingEnabled = True
        Me.LbxFav1.ItemHeight = 12
        Me.LbxFav1.Location = New System.Drawing.Point(0, 23)
        Me.LbxFav1.Name = "LbxFav1"
        Me.LbxFav1.Size = New System.Drawing.Size(117, 240)
        Me.LbxFav1.TabIndex = 39
        '
        'TV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 285)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "TV"
        Me.Text = "TV"
        Me.TopMost = True
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.tvmedia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rtmci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Geri As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mmsbilgi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents KanalSıraNoGirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖncekiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonrakiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TTMMSBilgi As System.Windows.Forms.ToolTip
    Friend WithEvents ListeAcikYazi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LbxKanallar As System.Windows.Forms.ListBox
    Friend WithEvents TxtKanalNo As System.Windows.Forms.TextBox
    Friend WithEvents tvmedia As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents rtmci As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents RbFav1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTumu As System.Windows.Forms.RadioButton
    Friend WithEvents LbxFav1 As System.Windows.Forms.ListBox

End Class
