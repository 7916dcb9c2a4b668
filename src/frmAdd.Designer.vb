<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdd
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

    ''' <summary>
    ''' The labels, text boxes and buttons sit directly on the form, because modColors colours only
    ''' the form's direct children.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblServerName = New System.Windows.Forms.Label()
        Me.txtServerName = New System.Windows.Forms.TextBox()
        Me.lblServerPath = New System.Windows.Forms.Label()
        Me.txtServerPath = New System.Windows.Forms.TextBox()
        Me.lblServerWebsite = New System.Windows.Forms.Label()
        Me.txtServerWebsite = New System.Windows.Forms.TextBox()
        Me.lblServerPatch = New System.Windows.Forms.Label()
        Me.txtServerPatch = New System.Windows.Forms.TextBox()
        Me.lblServerRating = New System.Windows.Forms.Label()
        Me.txtServerRating = New System.Windows.Forms.TextBox()
        Me.lblServerNotes = New System.Windows.Forms.Label()
        Me.txtServerNotes = New System.Windows.Forms.TextBox()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblServerName
        '
        Me.lblServerName.Location = New System.Drawing.Point(12, 15)
        Me.lblServerName.Name = "lblServerName"
        Me.lblServerName.Size = New System.Drawing.Size(90, 14)
        Me.lblServerName.Text = "Name:"
        '
        'txtServerName
        '
        Me.txtServerName.Location = New System.Drawing.Point(108, 12)
        Me.txtServerName.MaxLength = 250
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.Size = New System.Drawing.Size(260, 20)
        Me.txtServerName.TabIndex = 0
        '
        'lblServerPath
        '
        Me.lblServerPath.Location = New System.Drawing.Point(12, 41)
        Me.lblServerPath.Name = "lblServerPath"
        Me.lblServerPath.Size = New System.Drawing.Size(90, 14)
        Me.lblServerPath.Text = "Connection IP:"
        '
        'txtServerPath
        '
        Me.txtServerPath.Location = New System.Drawing.Point(108, 38)
        Me.txtServerPath.Name = "txtServerPath"
        Me.txtServerPath.Size = New System.Drawing.Size(260, 20)
        Me.txtServerPath.TabIndex = 1
        '
        'lblServerWebsite
        '
        Me.lblServerWebsite.Location = New System.Drawing.Point(12, 67)
        Me.lblServerWebsite.Name = "lblServerWebsite"
        Me.lblServerWebsite.Size = New System.Drawing.Size(90, 14)
        Me.lblServerWebsite.Text = "Website:"
        '
        'txtServerWebsite
        '
        Me.txtServerWebsite.Location = New System.Drawing.Point(108, 64)
        Me.txtServerWebsite.MaxLength = 50
        Me.txtServerWebsite.Name = "txtServerWebsite"
        Me.txtServerWebsite.Size = New System.Drawing.Size(260, 20)
        Me.txtServerWebsite.TabIndex = 2
        '
        'lblServerPatch
        '
        Me.lblServerPatch.Location = New System.Drawing.Point(12, 93)
        Me.lblServerPatch.Name = "lblServerPatch"
        Me.lblServerPatch.Size = New System.Drawing.Size(90, 14)
        Me.lblServerPatch.Text = "Patch Number:"
        '
        'txtServerPatch
        '
        Me.txtServerPatch.Location = New System.Drawing.Point(108, 90)
        Me.txtServerPatch.Name = "txtServerPatch"
        Me.txtServerPatch.Size = New System.Drawing.Size(260, 20)
        Me.txtServerPatch.TabIndex = 3
        '
        'lblServerRating
        '
        Me.lblServerRating.Location = New System.Drawing.Point(12, 119)
        Me.lblServerRating.Name = "lblServerRating"
        Me.lblServerRating.Size = New System.Drawing.Size(90, 14)
        Me.lblServerRating.Text = "Rating:"
        '
        'txtServerRating
        '
        Me.txtServerRating.Location = New System.Drawing.Point(108, 116)
        Me.txtServerRating.MaxLength = 255
        Me.txtServerRating.Name = "txtServerRating"
        Me.txtServerRating.Size = New System.Drawing.Size(260, 20)
        Me.txtServerRating.TabIndex = 4
        '
        'lblServerNotes
        '
        Me.lblServerNotes.Location = New System.Drawing.Point(12, 145)
        Me.lblServerNotes.Name = "lblServerNotes"
        Me.lblServerNotes.Size = New System.Drawing.Size(90, 14)
        Me.lblServerNotes.Text = "Notes:"
        '
        'txtServerNotes
        '
        Me.txtServerNotes.Location = New System.Drawing.Point(108, 142)
        Me.txtServerNotes.Multiline = True
        Me.txtServerNotes.Name = "txtServerNotes"
        Me.txtServerNotes.Size = New System.Drawing.Size(260, 60)
        Me.txtServerNotes.TabIndex = 5
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Location = New System.Drawing.Point(172, 214)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(95, 25)
        Me.cmdAdd.TabIndex = 6
        Me.cmdAdd.Text = "Add Server"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(273, 214)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(95, 25)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'frmAdd
        '
        Me.AcceptButton = Me.cmdAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(380, 251)
        Me.Controls.Add(Me.lblServerName)
        Me.Controls.Add(Me.txtServerName)
        Me.Controls.Add(Me.lblServerPath)
        Me.Controls.Add(Me.txtServerPath)
        Me.Controls.Add(Me.lblServerWebsite)
        Me.Controls.Add(Me.txtServerWebsite)
        Me.Controls.Add(Me.lblServerPatch)
        Me.Controls.Add(Me.txtServerPatch)
        Me.Controls.Add(Me.lblServerRating)
        Me.Controls.Add(Me.txtServerRating)
        Me.Controls.Add(Me.lblServerNotes)
        Me.Controls.Add(Me.txtServerNotes)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Server"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblServerName As System.Windows.Forms.Label
    Friend WithEvents txtServerName As System.Windows.Forms.TextBox
    Friend WithEvents lblServerPath As System.Windows.Forms.Label
    Friend WithEvents txtServerPath As System.Windows.Forms.TextBox
    Friend WithEvents lblServerWebsite As System.Windows.Forms.Label
    Friend WithEvents txtServerWebsite As System.Windows.Forms.TextBox
    Friend WithEvents lblServerPatch As System.Windows.Forms.Label
    Friend WithEvents txtServerPatch As System.Windows.Forms.TextBox
    Friend WithEvents lblServerRating As System.Windows.Forms.Label
    Friend WithEvents txtServerRating As System.Windows.Forms.TextBox
    Friend WithEvents lblServerNotes As System.Windows.Forms.Label
    Friend WithEvents txtServerNotes As System.Windows.Forms.TextBox
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
