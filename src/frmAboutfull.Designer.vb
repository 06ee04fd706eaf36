<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutfull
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAboutfull))
        Me.lblInternational = New System.Windows.Forms.Label
        Me.lblUS = New System.Windows.Forms.Label
        Me.lblRights = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblWebsite = New System.Windows.Forms.Label
        Me.lblLicensedcopy = New System.Windows.Forms.Label
        Me.lblRegister = New System.Windows.Forms.Label
        Me.lblRegisteredto = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'lblInternational
        '
        Me.lblInternational.AutoSize = True
        Me.lblInternational.BackColor = System.Drawing.Color.Transparent
        Me.lblInternational.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInternational.Location = New System.Drawing.Point(21, 194)
        Me.lblInternational.Name = "lblInternational"
        Me.lblInternational.Size = New System.Drawing.Size(224, 13)
        Me.lblInternational.TabIndex = 42
        Me.lblInternational.Text = "and International copyright laws as applicable."
        '
        'lblUS
        '
        Me.lblUS.AutoSize = True
        Me.lblUS.BackColor = System.Drawing.Color.Transparent
        Me.lblUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUS.Location = New System.Drawing.Point(21, 179)
        Me.lblUS.Name = "lblUS"
        Me.lblUS.Size = New System.Drawing.Size(161, 13)
        Me.lblUS.TabIndex = 41
        Me.lblUS.Text = "This program is protected by U.S"
        '
        'lblRights
        '
        Me.lblRights.AutoSize = True
        Me.lblRights.BackColor = System.Drawing.Color.Transparent
        Me.lblRights.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRights.Location = New System.Drawing.Point(21, 147)
        Me.lblRights.Name = "lblRights"
        Me.lblRights.Size = New System.Drawing.Size(90, 13)
        Me.lblRights.TabIndex = 40
        Me.lblRights.Text = "All rights reserved"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(21, 132)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(163, 13)
        Me.lblCopyright.TabIndex = 39
        Me.lblCopyright.Text = "© 2009 Calsavo Corporation"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(21, 117)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(78, 13)
        Me.lblVersion.TabIndex = 38
        Me.lblVersion.Text = "Version 1.0.0.0"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(21, 102)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(138, 13)
        Me.lblTitle.TabIndex = 37
        Me.lblTitle.Text = "Calsavo FLV Converter"
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lblWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebsite.Location = New System.Drawing.Point(21, 229)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(49, 13)
        Me.lblWebsite.TabIndex = 36
        Me.lblWebsite.Text = "Website:"
        '
        'lblLicensedcopy
        '
        Me.lblLicensedcopy.AutoSize = True
        Me.lblLicensedcopy.BackColor = System.Drawing.Color.Transparent
        Me.lblLicensedcopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicensedcopy.ForeColor = System.Drawing.Color.Blue
        Me.lblLicensedcopy.Location = New System.Drawing.Point(334, 139)
        Me.lblLicensedcopy.Name = "lblLicensedcopy"
        Me.lblLicensedcopy.Size = New System.Drawing.Size(76, 13)
        Me.lblLicensedcopy.TabIndex = 35
        Me.lblLicensedcopy.Text = "Licensed copy"
        '
        'lblRegister
        '
        Me.lblRegister.AutoSize = True
        Me.lblRegister.BackColor = System.Drawing.Color.Transparent
        Me.lblRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegister.Location = New System.Drawing.Point(49, 265)
        Me.lblRegister.Name = "lblRegister"
        Me.lblRegister.Size = New System.Drawing.Size(73, 13)
        Me.lblRegister.TabIndex = 34
        Me.lblRegister.Text = "Registered to:"
        '
        'lblRegisteredto
        '
        Me.lblRegisteredto.AutoSize = True
        Me.lblRegisteredto.BackColor = System.Drawing.Color.Transparent
        Me.lblRegisteredto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisteredto.Location = New System.Drawing.Point(139, 265)
        Me.lblRegisteredto.Name = "lblRegisteredto"
        Me.lblRegisteredto.Size = New System.Drawing.Size(55, 13)
        Me.lblRegisteredto.TabIndex = 33
        Me.lblRegisteredto.Text = "Username"
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(388, 260)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 32
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lnkWebsite
        '
        Me.lnkWebsite.AutoSize = True
        Me.lnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkWebsite.Location = New System.Drawing.Point(82, 229)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(147, 13)
        Me.lnkWebsite.TabIndex = 31
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "http://www.calsavo.example"
        '
        'frmAboutfull
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(478, 299)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblInternational)
        Me.Controls.Add(Me.lblUS)
        Me.Controls.Add(Me.lblRights)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblWebsite)
        Me.Controls.Add(Me.lblLicensedcopy)
        Me.Controls.Add(Me.lblRegister)
        Me.Controls.Add(Me.lblRegisteredto)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lnkWebsite)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(486, 333)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(486, 333)
        Me.Name = "frmAboutfull"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About FLV Converter"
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
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents lblLicensedcopy As System.Windows.Forms.Label
    Friend WithEvents lblRegister As System.Windows.Forms.Label
    Friend WithEvents lblRegisteredto As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel

End Class
