<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegister))
        Me.lblInternational = New System.Windows.Forms.Label()
        Me.lblUS = New System.Windows.Forms.Label()
        Me.lblRights = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.lblRegistrationcode = New System.Windows.Forms.Label()
        Me.lblFullname = New System.Windows.Forms.Label()
        Me.lblRegister2 = New System.Windows.Forms.Label()
        Me.lblRegister = New System.Windows.Forms.Label()
        Me.lblWebsite = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.tboxRegistrationcode = New System.Windows.Forms.TextBox()
        Me.tboxFullname = New System.Windows.Forms.TextBox()
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'lblInternational
        '
        Me.lblInternational.AutoSize = True
        Me.lblInternational.BackColor = System.Drawing.Color.Transparent
        Me.lblInternational.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInternational.Location = New System.Drawing.Point(27, 166)
        Me.lblInternational.Name = "lblInternational"
        Me.lblInternational.Size = New System.Drawing.Size(224, 13)
        Me.lblInternational.TabIndex = 41
        Me.lblInternational.Text = "and International copyright laws as applicable."
        '
        'lblUS
        '
        Me.lblUS.AutoSize = True
        Me.lblUS.BackColor = System.Drawing.Color.Transparent
        Me.lblUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUS.Location = New System.Drawing.Point(27, 151)
        Me.lblUS.Name = "lblUS"
        Me.lblUS.Size = New System.Drawing.Size(161, 13)
        Me.lblUS.TabIndex = 40
        Me.lblUS.Text = "This program is protected by U.S"
        '
        'lblRights
        '
        Me.lblRights.AutoSize = True
        Me.lblRights.BackColor = System.Drawing.Color.Transparent
        Me.lblRights.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRights.Location = New System.Drawing.Point(27, 125)
        Me.lblRights.Name = "lblRights"
        Me.lblRights.Size = New System.Drawing.Size(90, 13)
        Me.lblRights.TabIndex = 39
        Me.lblRights.Text = "All rights reserved"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(27, 110)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(163, 13)
        Me.lblCopyright.TabIndex = 38
        Me.lblCopyright.Text = "© 2009 Calsavo Corporation"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(27, 95)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(78, 13)
        Me.lblVersion.TabIndex = 37
        Me.lblVersion.Text = "Version 1.0.0.0"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(27, 80)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(138, 13)
        Me.lblTitle.TabIndex = 36
        Me.lblTitle.Text = "Calsavo FLV Converter"
        '
        'lblWelcome
        '
        Me.lblWelcome.AutoSize = True
        Me.lblWelcome.BackColor = System.Drawing.Color.Transparent
        Me.lblWelcome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.Location = New System.Drawing.Point(74, 224)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(314, 14)
        Me.lblWelcome.TabIndex = 35
        Me.lblWelcome.Text = "Welcome to the licensed version of Calsavo FLV Converter"
        '
        'lblRegistrationcode
        '
        Me.lblRegistrationcode.AutoSize = True
        Me.lblRegistrationcode.BackColor = System.Drawing.Color.Transparent
        Me.lblRegistrationcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistrationcode.Location = New System.Drawing.Point(96, 341)
        Me.lblRegistrationcode.Name = "lblRegistrationcode"
        Me.lblRegistrationcode.Size = New System.Drawing.Size(93, 13)
        Me.lblRegistrationcode.TabIndex = 34
        Me.lblRegistrationcode.Text = "Registration code:"
        '
        'lblFullname
        '
        Me.lblFullname.AutoSize = True
        Me.lblFullname.BackColor = System.Drawing.Color.Transparent
        Me.lblFullname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFullname.Location = New System.Drawing.Point(134, 315)
        Me.lblFullname.Name = "lblFullname"
        Me.lblFullname.Size = New System.Drawing.Size(55, 13)
        Me.lblFullname.TabIndex = 33
        Me.lblFullname.Text = "Full name:"
        '
        'lblRegister2
        '
        Me.lblRegister2.AutoSize = True
        Me.lblRegister2.BackColor = System.Drawing.Color.Transparent
        Me.lblRegister2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegister2.Location = New System.Drawing.Point(74, 280)
        Me.lblRegister2.Name = "lblRegister2"
        Me.lblRegister2.Size = New System.Drawing.Size(276, 14)
        Me.lblRegister2.TabIndex = 32
        Me.lblRegister2.Text = "your license information via email, please enter it below."
        '
        'lblRegister
        '
        Me.lblRegister.AutoSize = True
        Me.lblRegister.BackColor = System.Drawing.Color.Transparent
        Me.lblRegister.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegister.Location = New System.Drawing.Point(74, 257)
        Me.lblRegister.Name = "lblRegister"
        Me.lblRegister.Size = New System.Drawing.Size(310, 14)
        Me.lblRegister.TabIndex = 31
        Me.lblRegister.Text = "If you have registered through our web site and have received"
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lblWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebsite.Location = New System.Drawing.Point(27, 189)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(52, 13)
        Me.lblWebsite.TabIndex = 30
        Me.lblWebsite.Text = "Web site:"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(372, 373)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 29
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(281, 373)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 28
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'tboxRegistrationcode
        '
        Me.tboxRegistrationcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tboxRegistrationcode.Location = New System.Drawing.Point(195, 338)
        Me.tboxRegistrationcode.Name = "tboxRegistrationcode"
        Me.tboxRegistrationcode.Size = New System.Drawing.Size(252, 20)
        Me.tboxRegistrationcode.TabIndex = 27
        '
        'tboxFullname
        '
        Me.tboxFullname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tboxFullname.Location = New System.Drawing.Point(195, 312)
        Me.tboxFullname.Name = "tboxFullname"
        Me.tboxFullname.Size = New System.Drawing.Size(252, 20)
        Me.tboxFullname.TabIndex = 26
        '
        'lnkWebsite
        '
        Me.lnkWebsite.AutoSize = True
        Me.lnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkWebsite.Location = New System.Drawing.Point(85, 189)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(147, 13)
        Me.lnkWebsite.TabIndex = 25
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "http://www.vendor.example"
        '
        'frmRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(460, 408)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblInternational)
        Me.Controls.Add(Me.lblUS)
        Me.Controls.Add(Me.lblRights)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblWelcome)
        Me.Controls.Add(Me.lblRegistrationcode)
        Me.Controls.Add(Me.lblFullname)
        Me.Controls.Add(Me.lblRegister2)
        Me.Controls.Add(Me.lblRegister)
        Me.Controls.Add(Me.lblWebsite)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tboxRegistrationcode)
        Me.Controls.Add(Me.tboxFullname)
        Me.Controls.Add(Me.lnkWebsite)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(484, 443)
        Me.Name = "frmRegister"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registration"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInternational As System.Windows.Forms.Label
    Friend WithEvents lblUS As System.Windows.Forms.Label
    Friend WithEvents lblRights As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWelcome As System.Windows.Forms.Label
    Friend WithEvents lblRegistrationcode As System.Windows.Forms.Label
    Friend WithEvents lblFullname As System.Windows.Forms.Label
    Friend WithEvents lblRegister2 As System.Windows.Forms.Label
    Friend WithEvents lblRegister As System.Windows.Forms.Label
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents tboxRegistrationcode As System.Windows.Forms.TextBox
    Friend WithEvents tboxFullname As System.Windows.Forms.TextBox
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
End Class
