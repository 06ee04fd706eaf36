<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProblems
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
        Me.btnSend = New System.Windows.Forms.Button
        Me.rtfMessagebody = New System.Windows.Forms.RichTextBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.lblReply = New System.Windows.Forms.Label
        Me.txtReplyaddress = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblComments = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(277, 255)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 3
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'rtfMessagebody
        '
        Me.rtfMessagebody.Location = New System.Drawing.Point(15, 85)
        Me.rtfMessagebody.Name = "rtfMessagebody"
        Me.rtfMessagebody.Size = New System.Drawing.Size(435, 142)
        Me.rtfMessagebody.TabIndex = 1
        Me.rtfMessagebody.Text = ""
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(12, 69)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(53, 13)
        Me.lblMessage.TabIndex = 2
        Me.lblMessage.Text = "Message:"
        '
        'lblReply
        '
        Me.lblReply.AutoSize = True
        Me.lblReply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReply.Location = New System.Drawing.Point(12, 33)
        Me.lblReply.Name = "lblReply"
        Me.lblReply.Size = New System.Drawing.Size(116, 13)
        Me.lblReply.TabIndex = 3
        Me.lblReply.Text = "Reply to email address:"
        '
        'txtReplyaddress
        '
        Me.txtReplyaddress.Location = New System.Drawing.Point(157, 30)
        Me.txtReplyaddress.Name = "txtReplyaddress"
        Me.txtReplyaddress.Size = New System.Drawing.Size(293, 20)
        Me.txtReplyaddress.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(375, 255)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblComments
        '
        Me.lblComments.AutoSize = True
        Me.lblComments.Location = New System.Drawing.Point(12, 230)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.Size = New System.Drawing.Size(417, 13)
        Me.lblComments.TabIndex = 6
        Me.lblComments.Text = "You are welcome to contact us with any problems, questions, comments or suggestion" & _
            "s"
        '
        'frmProblems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 286)
        Me.Controls.Add(Me.lblComments)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtReplyaddress)
        Me.Controls.Add(Me.lblReply)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.rtfMessagebody)
        Me.Controls.Add(Me.btnSend)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(472, 322)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(472, 322)
        Me.Name = "frmProblems"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report problems"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents rtfMessagebody As System.Windows.Forms.RichTextBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblReply As System.Windows.Forms.Label
    Friend WithEvents txtReplyaddress As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblComments As System.Windows.Forms.Label
End Class
