<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
    Me.lblAppTitle = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.lblVersion = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.lnklblWeb = New System.Windows.Forms.LinkLabel()
    Me.lnklblEmail = New System.Windows.Forms.LinkLabel()
    Me.lblExefile = New System.Windows.Forms.Label()
    Me.txtCopyright = New System.Windows.Forms.TextBox()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'lblAppTitle
    '
    Me.lblAppTitle.AutoSize = True
    Me.lblAppTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblAppTitle.Location = New System.Drawing.Point(133, 34)
    Me.lblAppTitle.Name = "lblAppTitle"
    Me.lblAppTitle.Size = New System.Drawing.Size(186, 29)
    Me.lblAppTitle.TabIndex = 1
    Me.lblAppTitle.Text = "Application Title"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(176, 72)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(63, 20)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Version"
    '
    'lblVersion
    '
    Me.lblVersion.AutoSize = True
    Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblVersion.Location = New System.Drawing.Point(245, 72)
    Me.lblVersion.Name = "lblVersion"
    Me.lblVersion.Size = New System.Drawing.Size(63, 20)
    Me.lblVersion.TabIndex = 3
    Me.lblVersion.Text = "Version"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(12, 137)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(43, 13)
    Me.Label1.TabIndex = 4
    Me.Label1.Text = "Internet"
    '
    'lnklblWeb
    '
    Me.lnklblWeb.AutoSize = True
    Me.lnklblWeb.Location = New System.Drawing.Point(12, 150)
    Me.lnklblWeb.Name = "lnklblWeb"
    Me.lnklblWeb.Size = New System.Drawing.Size(96, 13)
    Me.lnklblWeb.TabIndex = 5
    Me.lnklblWeb.TabStop = True
    Me.lnklblWeb.Text = "www.syravel.dk"
    '
    'lnklblEmail
    '
    Me.lnklblEmail.AutoSize = True
    Me.lnklblEmail.Location = New System.Drawing.Point(12, 163)
    Me.lnklblEmail.Name = "lnklblEmail"
    Me.lnklblEmail.Size = New System.Drawing.Size(115, 13)
    Me.lnklblEmail.TabIndex = 6
    Me.lnklblEmail.TabStop = True
    Me.lnklblEmail.Text = "support@syravel.dk"
    '
    'lblExefile
    '
    Me.lblExefile.AutoSize = True
    Me.lblExefile.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblExefile.Location = New System.Drawing.Point(12, 189)
    Me.lblExefile.Name = "lblExefile"
    Me.lblExefile.Size = New System.Drawing.Size(41, 13)
    Me.lblExefile.TabIndex = 7
    Me.lblExefile.Text = "Exe file"
    '
    'txtCopyright
    '
    Me.txtCopyright.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtCopyright.BackColor = System.Drawing.SystemColors.ButtonFace
    Me.txtCopyright.Location = New System.Drawing.Point(12, 205)
    Me.txtCopyright.Multiline = True
    Me.txtCopyright.Name = "txtCopyright"
    Me.txtCopyright.Size = New System.Drawing.Size(370, 93)
    Me.txtCopyright.TabIndex = 8
    '
    'PictureBox1
    '
    Me.PictureBox1.Image = Global.hhtaskmgr.My.Resources.Resources.TaskManagerBig
    Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(90, 100)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox1.TabIndex = 0
    Me.PictureBox1.TabStop = False
    '
    'frmAbout
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(394, 310)
    Me.Controls.Add(Me.txtCopyright)
    Me.Controls.Add(Me.lblExefile)
    Me.Controls.Add(Me.lnklblEmail)
    Me.Controls.Add(Me.lnklblWeb)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.lblVersion)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.lblAppTitle)
    Me.Controls.Add(Me.PictureBox1)
    Me.KeyPreview = True
    Me.Name = "frmAbout"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "About Program"
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents lblAppTitle As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents lblVersion As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents lnklblWeb As System.Windows.Forms.LinkLabel
  Friend WithEvents lnklblEmail As System.Windows.Forms.LinkLabel
  Friend WithEvents lblExefile As System.Windows.Forms.Label
  Friend WithEvents txtCopyright As System.Windows.Forms.TextBox
End Class
