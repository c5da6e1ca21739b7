<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.tbOutput = New System.Windows.Forms.TextBox()
        Me.gbME = New System.Windows.Forms.GroupBox()
        Me.gbvc = New System.Windows.Forms.GroupBox()
        Me.tbmusv = New System.Windows.Forms.TextBox()
        Me.lblmusv = New System.Windows.Forms.Label()
        Me.tbmv = New System.Windows.Forms.TextBox()
        Me.lblmv = New System.Windows.Forms.Label()
        Me.tbev = New System.Windows.Forms.TextBox()
        Me.lblev = New System.Windows.Forms.Label()
        Me.tbdv = New System.Windows.Forms.TextBox()
        Me.lbldv = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rbwasheddefault = New System.Windows.Forms.RadioButton()
        Me.rbwashedfix = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rbgraphicsdefault = New System.Windows.Forms.RadioButton()
        Me.rbgraphicsfix = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rbmousesensdefault = New System.Windows.Forms.RadioButton()
        Me.rbmousesenshigh = New System.Windows.Forms.RadioButton()
        Me.lblwashed = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rbmouseaccelon = New System.Windows.Forms.RadioButton()
        Me.rbmouseacceloff = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbbluroff = New System.Windows.Forms.RadioButton()
        Me.rbblurdefault = New System.Windows.Forms.RadioButton()
        Me.lblr_blur = New System.Windows.Forms.Label()
        Me.lblmouseaccel = New System.Windows.Forms.Label()
        Me.lblextremefpsdrops = New System.Windows.Forms.Label()
        Me.lblr_fullscreen = New System.Windows.Forms.Label()
        Me.lblmousesens = New System.Windows.Forms.Label()
        Me.tbr_base_fov = New System.Windows.Forms.TextBox()
        Me.lblr_base_fov = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbr_fullscreenoff = New System.Windows.Forms.RadioButton()
        Me.rbr_fullscreenon = New System.Windows.Forms.RadioButton()
        Me.btnOutput = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.llBELVILOR = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbME.SuspendLayout()
        Me.gbvc.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbOutput
        '
        Me.tbOutput.Location = New System.Drawing.Point(318, 12)
        Me.tbOutput.Multiline = True
        Me.tbOutput.Name = "tbOutput"
        Me.tbOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbOutput.Size = New System.Drawing.Size(532, 454)
        Me.tbOutput.TabIndex = 0
        '
        'gbME
        '
        Me.gbME.Controls.Add(Me.gbvc)
        Me.gbME.Controls.Add(Me.Panel6)
        Me.gbME.Controls.Add(Me.Panel5)
        Me.gbME.Controls.Add(Me.Panel4)
        Me.gbME.Controls.Add(Me.lblwashed)
        Me.gbME.Controls.Add(Me.Panel3)
        Me.gbME.Controls.Add(Me.Panel2)
        Me.gbME.Controls.Add(Me.lblr_blur)
        Me.gbME.Controls.Add(Me.lblmouseaccel)
        Me.gbME.Controls.Add(Me.lblextremefpsdrops)
        Me.gbME.Controls.Add(Me.lblr_fullscreen)
        Me.gbME.Controls.Add(Me.lblmousesens)
        Me.gbME.Controls.Add(Me.tbr_base_fov)
        Me.gbME.Controls.Add(Me.lblr_base_fov)
        Me.gbME.Controls.Add(Me.Panel1)
        Me.gbME.Location = New System.Drawing.Point(12, 165)
        Me.gbME.Name = "gbME"
        Me.gbME.Size = New System.Drawing.Size(300, 327)
        Me.gbME.TabIndex = 2
        Me.gbME.TabStop = False
        Me.gbME.Text = "Metro Exodus Tweak Tool"
        '
        'gbvc
        '
        Me.gbvc.Controls.Add(Me.tbmusv)
        Me.gbvc.Controls.Add(Me.lblmusv)
        Me.gbvc.Controls.Add(Me.tbmv)
        Me.gbvc.Controls.Add(Me.lblmv)
        Me.gbvc.Controls.Add(Me.tbev)
        Me.gbvc.Controls.Add(Me.lblev)
        Me.gbvc.Controls.Add(Me.tbdv)
        Me.gbvc.Controls.Add(Me.lbldv)
        Me.gbvc.Location = New System.Drawing.Point(41, 201)
        Me.gbvc.Name = "gbvc"
        Me.gbvc.Size = New System.Drawing.Size(218, 117)
        Me.gbvc.TabIndex = 49
        Me.gbvc.TabStop = False
        Me.gbvc.Text = "Volume Controls"
        '
        'tbmusv
        '
        Me.tbmusv.Location = New System.Drawing.Point(139, 84)
        Me.tbmusv.Name = "tbmusv"
        Me.tbmusv.Size = New System.Drawing.Size(54, 20)
        Me.tbmusv.TabIndex = 56
        '
        'lblmusv
        '
        Me.lblmusv.AutoSize = True
        Me.lblmusv.Location = New System.Drawing.Point(21, 87)
        Me.lblmusv.Name = "lblmusv"
        Me.lblmusv.Size = New System.Drawing.Size(73, 13)
        Me.lblmusv.TabIndex = 55
        Me.lblmusv.Text = "Music Volume"
        '
        'tbmv
        '
        Me.tbmv.Location = New System.Drawing.Point(139, 62)
        Me.tbmv.Name = "tbmv"
        Me.tbmv.Size = New System.Drawing.Size(54, 20)
        Me.tbmv.TabIndex = 54
        '
        'lblmv
        '
        Me.lblmv.AutoSize = True
        Me.lblmv.Location = New System.Drawing.Point(21, 65)
        Me.lblmv.Name = "lblmv"
        Me.lblmv.Size = New System.Drawing.Size(77, 13)
        Me.lblmv.TabIndex = 53
        Me.lblmv.Text = "Master Volume"
        '
        'tbev
        '
        Me.tbev.Location = New System.Drawing.Point(139, 40)
        Me.tbev.Name = "tbev"
        Me.tbev.Size = New System.Drawing.Size(54, 20)
        Me.tbev.TabIndex = 52
        '
        'lblev
        '
        Me.lblev.AutoSize = True
        Me.lblev.Location = New System.Drawing.Point(21, 43)
        Me.lblev.Name = "lblev"
        Me.lblev.Size = New System.Drawing.Size(78, 13)
        Me.lblev.TabIndex = 51
        Me.lblev.Text = "Effects Volume"
        '
        'tbdv
        '
        Me.tbdv.Location = New System.Drawing.Point(139, 18)
        Me.tbdv.Name = "tbdv"
        Me.tbdv.Size = New System.Drawing.Size(54, 20)
        Me.tbdv.TabIndex = 50
        '
        'lbldv
        '
        Me.lbldv.AutoSize = True
        Me.lbldv.Location = New System.Drawing.Point(21, 21)
        Me.lbldv.Name = "lbldv"
        Me.lbldv.Size = New System.Drawing.Size(87, 13)
        Me.lbldv.TabIndex = 50
        Me.lbldv.Text = "Dialogue Volume"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rbwasheddefault)
        Me.Panel6.Controls.Add(Me.rbwashedfix)
        Me.Panel6.Location = New System.Drawing.Point(177, 170)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(114, 25)
        Me.Panel6.TabIndex = 15
        '
        'rbwasheddefault
        '
        Me.rbwasheddefault.AutoSize = True
        Me.rbwasheddefault.Location = New System.Drawing.Point(3, 5)
        Me.rbwasheddefault.Name = "rbwasheddefault"
        Me.rbwasheddefault.Size = New System.Drawing.Size(59, 17)
        Me.rbwasheddefault.TabIndex = 18
        Me.rbwasheddefault.TabStop = True
        Me.rbwasheddefault.Text = "Default"
        Me.rbwasheddefault.UseVisualStyleBackColor = True
        '
        'rbwashedfix
        '
        Me.rbwashedfix.AutoSize = True
        Me.rbwashedfix.Location = New System.Drawing.Point(67, 5)
        Me.rbwashedfix.Name = "rbwashedfix"
        Me.rbwashedfix.Size = New System.Drawing.Size(41, 17)
        Me.rbwashedfix.TabIndex = 19
        Me.rbwashedfix.TabStop = True
        Me.rbwashedfix.Text = "FIX"
        Me.rbwashedfix.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rbgraphicsdefault)
        Me.Panel5.Controls.Add(Me.rbgraphicsfix)
        Me.Panel5.Location = New System.Drawing.Point(177, 144)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(114, 25)
        Me.Panel5.TabIndex = 12
        '
        'rbgraphicsdefault
        '
        Me.rbgraphicsdefault.AutoSize = True
        Me.rbgraphicsdefault.Location = New System.Drawing.Point(3, 5)
        Me.rbgraphicsdefault.Name = "rbgraphicsdefault"
        Me.rbgraphicsdefault.Size = New System.Drawing.Size(59, 17)
        Me.rbgraphicsdefault.TabIndex = 15
        Me.rbgraphicsdefault.TabStop = True
        Me.rbgraphicsdefault.Text = "Default"
        Me.rbgraphicsdefault.UseVisualStyleBackColor = True
        '
        'rbgraphicsfix
        '
        Me.rbgraphicsfix.AutoSize = True
        Me.rbgraphicsfix.Location = New System.Drawing.Point(67, 5)
        Me.rbgraphicsfix.Name = "rbgraphicsfix"
        Me.rbgraphicsfix.Size = New System.Drawing.Size(41, 17)
        Me.rbgraphicsfix.TabIndex = 16
        Me.rbgraphicsfix.TabStop = True
        Me.rbgraphicsfix.Text = "FIX"
        Me.rbgraphicsfix.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rbmousesensdefault)
        Me.Panel4.Controls.Add(Me.rbmousesenshigh)
        Me.Panel4.Location = New System.Drawing.Point(177, 118)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(121, 25)
        Me.Panel4.TabIndex = 11
        '
        'rbmousesensdefault
        '
        Me.rbmousesensdefault.AutoSize = True
        Me.rbmousesensdefault.Location = New System.Drawing.Point(3, 5)
        Me.rbmousesensdefault.Name = "rbmousesensdefault"
        Me.rbmousesensdefault.Size = New System.Drawing.Size(59, 17)
        Me.rbmousesensdefault.TabIndex = 12
        Me.rbmousesensdefault.TabStop = True
        Me.rbmousesensdefault.Text = "Default"
        Me.rbmousesensdefault.UseVisualStyleBackColor = True
        '
        'rbmousesenshigh
        '
        Me.rbmousesenshigh.AutoSize = True
        Me.rbmousesenshigh.Location = New System.Drawing.Point(67, 5)
        Me.rbmousesenshigh.Name = "rbmousesenshigh"
        Me.rbmousesenshigh.Size = New System.Drawing.Size(52, 17)
        Me.rbmousesenshigh.TabIndex = 13
        Me.rbmousesenshigh.TabStop = True
        Me.rbmousesenshigh.Text = "HIGH"
        Me.rbmousesenshigh.UseVisualStyleBackColor = True
        '
        'lblwashed
        '
        Me.lblwashed.AutoSize = True
        Me.lblwashed.Location = New System.Drawing.Point(17, 177)
        Me.lblwashed.Name = "lblwashed"
        Me.lblwashed.Size = New System.Drawing.Size(99, 13)
        Me.lblwashed.TabIndex = 17
        Me.lblwashed.Text = "Washed Out Colors"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbmouseaccelon)
        Me.Panel3.Controls.Add(Me.rbmouseacceloff)
        Me.Panel3.Location = New System.Drawing.Point(177, 92)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(114, 25)
        Me.Panel3.TabIndex = 8
        '
        'rbmouseaccelon
        '
        Me.rbmouseaccelon.AutoSize = True
        Me.rbmouseaccelon.Location = New System.Drawing.Point(19, 5)
        Me.rbmouseaccelon.Name = "rbmouseaccelon"
        Me.rbmouseaccelon.Size = New System.Drawing.Size(41, 17)
        Me.rbmouseaccelon.TabIndex = 9
        Me.rbmouseaccelon.TabStop = True
        Me.rbmouseaccelon.Text = "ON"
        Me.rbmouseaccelon.UseVisualStyleBackColor = True
        '
        'rbmouseacceloff
        '
        Me.rbmouseacceloff.AutoSize = True
        Me.rbmouseacceloff.Location = New System.Drawing.Point(66, 5)
        Me.rbmouseacceloff.Name = "rbmouseacceloff"
        Me.rbmouseacceloff.Size = New System.Drawing.Size(45, 17)
        Me.rbmouseacceloff.TabIndex = 10
        Me.rbmouseacceloff.TabStop = True
        Me.rbmouseacceloff.Text = "OFF"
        Me.rbmouseacceloff.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbbluroff)
        Me.Panel2.Controls.Add(Me.rbblurdefault)
        Me.Panel2.Location = New System.Drawing.Point(177, 66)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(114, 25)
        Me.Panel2.TabIndex = 5
        '
        'rbbluroff
        '
        Me.rbbluroff.AutoSize = True
        Me.rbbluroff.Location = New System.Drawing.Point(66, 3)
        Me.rbbluroff.Name = "rbbluroff"
        Me.rbbluroff.Size = New System.Drawing.Size(45, 17)
        Me.rbbluroff.TabIndex = 7
        Me.rbbluroff.TabStop = True
        Me.rbbluroff.Text = "OFF"
        Me.rbbluroff.UseVisualStyleBackColor = True
        '
        'rbblurdefault
        '
        Me.rbblurdefault.AutoSize = True
        Me.rbblurdefault.Location = New System.Drawing.Point(3, 3)
        Me.rbblurdefault.Name = "rbblurdefault"
        Me.rbblurdefault.Size = New System.Drawing.Size(59, 17)
        Me.rbblurdefault.TabIndex = 6
        Me.rbblurdefault.TabStop = True
        Me.rbblurdefault.Text = "Default"
        Me.rbblurdefault.UseVisualStyleBackColor = True
        '
        'lblr_blur
        '
        Me.lblr_blur.AutoSize = True
        Me.lblr_blur.Location = New System.Drawing.Point(17, 72)
        Me.lblr_blur.Name = "lblr_blur"
        Me.lblr_blur.Size = New System.Drawing.Size(60, 13)
        Me.lblr_blur.TabIndex = 3
        Me.lblr_blur.Text = "Motion Blur"
        '
        'lblmouseaccel
        '
        Me.lblmouseaccel.AutoSize = True
        Me.lblmouseaccel.Location = New System.Drawing.Point(17, 99)
        Me.lblmouseaccel.Name = "lblmouseaccel"
        Me.lblmouseaccel.Size = New System.Drawing.Size(156, 13)
        Me.lblmouseaccel.TabIndex = 8
        Me.lblmouseaccel.Text = "Mouse Acceleration/Smoothing"
        '
        'lblextremefpsdrops
        '
        Me.lblextremefpsdrops.AutoSize = True
        Me.lblextremefpsdrops.Location = New System.Drawing.Point(17, 151)
        Me.lblextremefpsdrops.Name = "lblextremefpsdrops"
        Me.lblextremefpsdrops.Size = New System.Drawing.Size(99, 13)
        Me.lblextremefpsdrops.TabIndex = 14
        Me.lblextremefpsdrops.Text = "Extreme FPS Drops"
        '
        'lblr_fullscreen
        '
        Me.lblr_fullscreen.AutoSize = True
        Me.lblr_fullscreen.Location = New System.Drawing.Point(17, 46)
        Me.lblr_fullscreen.Name = "lblr_fullscreen"
        Me.lblr_fullscreen.Size = New System.Drawing.Size(55, 13)
        Me.lblr_fullscreen.TabIndex = 2
        Me.lblr_fullscreen.Text = "Fullscreen"
        '
        'lblmousesens
        '
        Me.lblmousesens.AutoSize = True
        Me.lblmousesens.Location = New System.Drawing.Point(17, 125)
        Me.lblmousesens.Name = "lblmousesens"
        Me.lblmousesens.Size = New System.Drawing.Size(89, 13)
        Me.lblmousesens.TabIndex = 11
        Me.lblmousesens.Text = "Mouse Sensitivity"
        '
        'tbr_base_fov
        '
        Me.tbr_base_fov.Location = New System.Drawing.Point(234, 18)
        Me.tbr_base_fov.Name = "tbr_base_fov"
        Me.tbr_base_fov.Size = New System.Drawing.Size(54, 20)
        Me.tbr_base_fov.TabIndex = 1
        '
        'lblr_base_fov
        '
        Me.lblr_base_fov.AutoSize = True
        Me.lblr_base_fov.Location = New System.Drawing.Point(17, 21)
        Me.lblr_base_fov.Name = "lblr_base_fov"
        Me.lblr_base_fov.Size = New System.Drawing.Size(99, 13)
        Me.lblr_base_fov.TabIndex = 0
        Me.lblr_base_fov.Text = "Field Of View (FOV)"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbr_fullscreenoff)
        Me.Panel1.Controls.Add(Me.rbr_fullscreenon)
        Me.Panel1.Location = New System.Drawing.Point(177, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(114, 25)
        Me.Panel1.TabIndex = 4
        '
        'rbr_fullscreenoff
        '
        Me.rbr_fullscreenoff.AutoSize = True
        Me.rbr_fullscreenoff.Location = New System.Drawing.Point(66, 4)
        Me.rbr_fullscreenoff.Name = "rbr_fullscreenoff"
        Me.rbr_fullscreenoff.Size = New System.Drawing.Size(45, 17)
        Me.rbr_fullscreenoff.TabIndex = 5
        Me.rbr_fullscreenoff.TabStop = True
        Me.rbr_fullscreenoff.Text = "OFF"
        Me.rbr_fullscreenoff.UseVisualStyleBackColor = True
        '
        'rbr_fullscreenon
        '
        Me.rbr_fullscreenon.AutoSize = True
        Me.rbr_fullscreenon.Location = New System.Drawing.Point(19, 4)
        Me.rbr_fullscreenon.Name = "rbr_fullscreenon"
        Me.rbr_fullscreenon.Size = New System.Drawing.Size(41, 17)
        Me.rbr_fullscreenon.TabIndex = 4
        Me.rbr_fullscreenon.TabStop = True
        Me.rbr_fullscreenon.Text = "ON"
        Me.rbr_fullscreenon.UseVisualStyleBackColor = True
        '
        'btnOutput
        '
        Me.btnOutput.Location = New System.Drawing.Point(318, 469)
        Me.btnOutput.Name = "btnOutput"
        Me.btnOutput.Size = New System.Drawing.Size(75, 23)
        Me.btnOutput.TabIndex = 18
        Me.btnOutput.Text = "Output"
        Me.btnOutput.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(399, 469)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 19
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(480, 474)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(53, 13)
        Me.lblStatus.TabIndex = 47
        Me.lblStatus.Text = "STATUS:"
        '
        'llBELVILOR
        '
        Me.llBELVILOR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.llBELVILOR.AutoSize = True
        Me.llBELVILOR.Location = New System.Drawing.Point(720, 474)
        Me.llBELVILOR.Name = "llBELVILOR"
        Me.llBELVILOR.Size = New System.Drawing.Size(130, 13)
        Me.llBELVILOR.TabIndex = 48
        Me.llBELVILOR.TabStop = True
        Me.llBELVILOR.Text = "creator.example"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.donateforgu150i
        Me.PictureBox2.Location = New System.Drawing.Point(650, 474)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 50
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.METROEXwordsforprogram300
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 147)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 499)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.llBELVILOR)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnOutput)
        Me.Controls.Add(Me.gbME)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbOutput)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.Text = "Metro Exodus Tweak Tool"
        Me.gbME.ResumeLayout(False)
        Me.gbME.PerformLayout()
        Me.gbvc.ResumeLayout(False)
        Me.gbvc.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tbOutput As TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents gbME As GroupBox
    Friend WithEvents rbr_fullscreenoff As RadioButton
    Friend WithEvents rbr_fullscreenon As RadioButton
    Friend WithEvents lblr_blur As Label
    Friend WithEvents lblr_fullscreen As Label
    Friend WithEvents tbr_base_fov As TextBox
    Friend WithEvents lblr_base_fov As Label
    Friend WithEvents rbbluroff As RadioButton
    Friend WithEvents rbblurdefault As RadioButton
    Friend WithEvents rbmousesenshigh As RadioButton
    Friend WithEvents rbmousesensdefault As RadioButton
    Friend WithEvents lblmousesens As Label
    Friend WithEvents rbmouseacceloff As RadioButton
    Friend WithEvents rbmouseaccelon As RadioButton
    Friend WithEvents lblmouseaccel As Label
    Friend WithEvents lblwashed As Label
    Friend WithEvents rbgraphicsfix As RadioButton
    Friend WithEvents rbgraphicsdefault As RadioButton
    Friend WithEvents lblextremefpsdrops As Label
    Friend WithEvents rbwashedfix As RadioButton
    Friend WithEvents rbwasheddefault As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnOutput As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents lblStatus As Label
    Friend WithEvents llBELVILOR As LinkLabel
    Friend WithEvents gbvc As GroupBox
    Friend WithEvents tbmusv As TextBox
    Friend WithEvents lblmusv As Label
    Friend WithEvents tbmv As TextBox
    Friend WithEvents lblmv As Label
    Friend WithEvents tbev As TextBox
    Friend WithEvents lblev As Label
    Friend WithEvents tbdv As TextBox
    Friend WithEvents lbldv As Label
    Friend WithEvents PictureBox2 As PictureBox
End Class
