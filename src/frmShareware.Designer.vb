Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShareware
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShareware))
        Me.lblInternational = New System.Windows.Forms.Label
        Me.lblUS = New System.Windows.Forms.Label
        Me.lblRights = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblShareware = New System.Windows.Forms.Label
        Me.lblLicense = New System.Windows.Forms.Label
        Me.btnRegister = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel
        Me.lblWebsite = New System.Windows.Forms.Label
        Me.lblEvaluationtime = New System.Windows.Forms.Label
        Me.lblEval = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblInternational
        '
        Me.lblInternational.AutoSize = True
        Me.lblInternational.BackColor = System.Drawing.Color.Transparent
        Me.lblInternational.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInternational.Location = New System.Drawing.Point(15, 175)
        Me.lblInternational.Name = "lblInternational"
        Me.lblInternational.Size = New System.Drawing.Size(224, 13)
        Me.lblInternational.TabIndex = 46
        Me.lblInternational.Text = "and International copyright laws as applicable."
        '
        'lblUS
        '
        Me.lblUS.AutoSize = True
        Me.lblUS.BackColor = System.Drawing.Color.Transparent
        Me.lblUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUS.Location = New System.Drawing.Point(15, 160)
        Me.lblUS.Name = "lblUS"
        Me.lblUS.Size = New System.Drawing.Size(161, 13)
        Me.lblUS.TabIndex = 45
        Me.lblUS.Text = "This program is protected by U.S"
        '
        'lblRights
        '
        Me.lblRights.AutoSize = True
        Me.lblRights.BackColor = System.Drawing.Color.Transparent
        Me.lblRights.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRights.Location = New System.Drawing.Point(15, 134)
        Me.lblRights.Name = "lblRights"
        Me.lblRights.Size = New System.Drawing.Size(90, 13)
        Me.lblRights.TabIndex = 44
        Me.lblRights.Text = "All rights reserved"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(15, 119)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(163, 13)
        Me.lblCopyright.TabIndex = 43
        Me.lblCopyright.Text = "© 2009 Calsavo Corporation"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(15, 104)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(78, 13)
        Me.lblVersion.TabIndex = 42
        Me.lblVersion.Text = "Version 1.0.0.0"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(15, 89)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(138, 13)
        Me.lblTitle.TabIndex = 41
        Me.lblTitle.Text = "Calsavo FLV Converter"
        '
        'lblShareware
        '
        Me.lblShareware.AutoSize = True
        Me.lblShareware.BackColor = System.Drawing.Color.Transparent
        Me.lblShareware.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShareware.Location = New System.Drawing.Point(306, 134)
        Me.lblShareware.Name = "lblShareware"
        Me.lblShareware.Size = New System.Drawing.Size(100, 13)
        Me.lblShareware.TabIndex = 40
        Me.lblShareware.Text = "30 days trial version"
        '
        'lblLicense
        '
        Me.lblLicense.AutoSize = True
        Me.lblLicense.BackColor = System.Drawing.Color.Transparent
        Me.lblLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicense.ForeColor = System.Drawing.Color.Blue
        Me.lblLicense.Location = New System.Drawing.Point(326, 108)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(47, 13)
        Me.lblLicense.TabIndex = 39
        Me.lblLicense.Text = "License:"
        '
        'btnRegister
        '
        Me.btnRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(379, 211)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(89, 23)
        Me.btnRegister.TabIndex = 38
        Me.btnRegister.Text = "Register"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(379, 182)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(89, 23)
        Me.btnOK.TabIndex = 37
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lnkWebsite
        '
        Me.lnkWebsite.AutoSize = True
        Me.lnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkWebsite.Location = New System.Drawing.Point(75, 211)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(147, 13)
        Me.lnkWebsite.TabIndex = 32
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "http://www.calsavo.example"
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lblWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebsite.Location = New System.Drawing.Point(15, 211)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(52, 13)
        Me.lblWebsite.TabIndex = 31
        Me.lblWebsite.Text = "Web site:"
        '
        'lblEvaluationtime
        '
        Me.lblEvaluationtime.AutoSize = True
        Me.lblEvaluationtime.BackColor = System.Drawing.Color.Transparent
        Me.lblEvaluationtime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvaluationtime.ForeColor = System.Drawing.Color.Blue
        Me.lblEvaluationtime.Location = New System.Drawing.Point(120, 242)
        Me.lblEvaluationtime.Name = "lblEvaluationtime"
        Me.lblEvaluationtime.Size = New System.Drawing.Size(44, 13)
        Me.lblEvaluationtime.TabIndex = 48
        Me.lblEvaluationtime.Text = "30 days"
        '
        'lblEval
        '
        Me.lblEval.AutoSize = True
        Me.lblEval.BackColor = System.Drawing.Color.Transparent
        Me.lblEval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEval.Location = New System.Drawing.Point(15, 242)
        Me.lblEval.Name = "lblEval"
        Me.lblEval.Size = New System.Drawing.Size(99, 13)
        Me.lblEval.TabIndex = 47
        Me.lblEval.Text = "Evaluation time left:"
        '
        'frmShareware
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(480, 271)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblEvaluationtime)
        Me.Controls.Add(Me.lblEval)
        Me.Controls.Add(Me.lblInternational)
        Me.Controls.Add(Me.lblUS)
        Me.Controls.Add(Me.lblRights)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblShareware)
        Me.Controls.Add(Me.lblLicense)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lnkWebsite)
        Me.Controls.Add(Me.lblWebsite)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShareware"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Calsavo FLV Converter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInternational As System.Windows.Forms.Label
    Friend WithEvents lblUS As System.Windows.Forms.Label
    Friend WithEvents lblRights As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblShareware As System.Windows.Forms.Label
    Friend WithEvents lblLicense As System.Windows.Forms.Label
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents lblEvaluationtime As System.Windows.Forms.Label
    Friend WithEvents lblEval As System.Windows.Forms.Label

End Class
