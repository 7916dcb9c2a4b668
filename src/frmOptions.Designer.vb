<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
    ''' OK_Button and Cancel_Button sit directly on the form and the other buttons inside the tab
    ''' pages and group boxes: modColors colours the two groups apart.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dlgWinBack = New System.Windows.Forms.ColorDialog()
        Me.dlgWinFore = New System.Windows.Forms.ColorDialog()
        Me.dlgBtnBack = New System.Windows.Forms.ColorDialog()
        Me.dlgBtnFore = New System.Windows.Forms.ColorDialog()
        Me.dlgTxtBack = New System.Windows.Forms.ColorDialog()
        Me.dlgTxtFore = New System.Windows.Forms.ColorDialog()
        Me.dlgDgvGrid = New System.Windows.Forms.ColorDialog()
        Me.cdgPathOpen = New System.Windows.Forms.OpenFileDialog()
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.tabColors = New System.Windows.Forms.TabPage()
        Me.gpbSortColumn = New System.Windows.Forms.GroupBox()
        Me.rdoName = New System.Windows.Forms.RadioButton()
        Me.rdoPath = New System.Windows.Forms.RadioButton()
        Me.rdoWebsite = New System.Windows.Forms.RadioButton()
        Me.rdoPatch = New System.Windows.Forms.RadioButton()
        Me.rdoRating = New System.Windows.Forms.RadioButton()
        Me.rdoNotes = New System.Windows.Forms.RadioButton()
        Me.gpbSortOrder = New System.Windows.Forms.GroupBox()
        Me.rdoAscend = New System.Windows.Forms.RadioButton()
        Me.rdoDescend = New System.Windows.Forms.RadioButton()
        Me.chkBrowser = New System.Windows.Forms.CheckBox()
        Me.gpbLocations = New System.Windows.Forms.GroupBox()
        Me.cmdWoWPath = New System.Windows.Forms.Button()
        Me.cmdRealmlistPath = New System.Windows.Forms.Button()
        Me.gpbBackup = New System.Windows.Forms.GroupBox()
        Me.cmdBackupRealmlist = New System.Windows.Forms.Button()
        Me.cmdBackupList = New System.Windows.Forms.Button()
        Me.gpbRestore = New System.Windows.Forms.GroupBox()
        Me.cmdRestoreRealmlist = New System.Windows.Forms.Button()
        Me.cmdRestoreList = New System.Windows.Forms.Button()
        Me.gpbSize = New System.Windows.Forms.GroupBox()
        Me.cmdSaveWindowSize = New System.Windows.Forms.Button()
        Me.cmdSaveColumnWidths = New System.Windows.Forms.Button()
        Me.gpbDelete = New System.Windows.Forms.GroupBox()
        Me.cmdEmptyList = New System.Windows.Forms.Button()
        Me.gpbWinColors = New System.Windows.Forms.GroupBox()
        Me.cmdWinBack = New System.Windows.Forms.Button()
        Me.cmdWinFore = New System.Windows.Forms.Button()
        Me.gpbBtnColors = New System.Windows.Forms.GroupBox()
        Me.cmdBtnBack = New System.Windows.Forms.Button()
        Me.cmdBtnFore = New System.Windows.Forms.Button()
        Me.gpbTxtColors = New System.Windows.Forms.GroupBox()
        Me.cmdTxtBack = New System.Windows.Forms.Button()
        Me.cmdTxtFore = New System.Windows.Forms.Button()
        Me.gpbDgvColors = New System.Windows.Forms.GroupBox()
        Me.cmdDgvGrid = New System.Windows.Forms.Button()
        Me.cmdResetAllColors = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.tabOptions.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabColors.SuspendLayout()
        Me.gpbSortColumn.SuspendLayout()
        Me.gpbSortOrder.SuspendLayout()
        Me.gpbLocations.SuspendLayout()
        Me.gpbBackup.SuspendLayout()
        Me.gpbRestore.SuspendLayout()
        Me.gpbSize.SuspendLayout()
        Me.gpbDelete.SuspendLayout()
        Me.gpbWinColors.SuspendLayout()
        Me.gpbBtnColors.SuspendLayout()
        Me.gpbTxtColors.SuspendLayout()
        Me.gpbDgvColors.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.tabGeneral)
        Me.tabOptions.Controls.Add(Me.tabColors)
        Me.tabOptions.Location = New System.Drawing.Point(12, 12)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.Size = New System.Drawing.Size(436, 404)
        Me.tabOptions.TabIndex = 0
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.gpbSortColumn)
        Me.tabGeneral.Controls.Add(Me.gpbSortOrder)
        Me.tabGeneral.Controls.Add(Me.chkBrowser)
        Me.tabGeneral.Controls.Add(Me.gpbLocations)
        Me.tabGeneral.Controls.Add(Me.gpbBackup)
        Me.tabGeneral.Controls.Add(Me.gpbRestore)
        Me.tabGeneral.Controls.Add(Me.gpbSize)
        Me.tabGeneral.Controls.Add(Me.gpbDelete)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(428, 378)
        Me.tabGeneral.TabIndex = 1
        Me.tabGeneral.Text = "General"
        '
        'tabColors
        '
        Me.tabColors.Controls.Add(Me.gpbWinColors)
        Me.tabColors.Controls.Add(Me.gpbBtnColors)
        Me.tabColors.Controls.Add(Me.gpbTxtColors)
        Me.tabColors.Controls.Add(Me.gpbDgvColors)
        Me.tabColors.Controls.Add(Me.cmdResetAllColors)
        Me.tabColors.Location = New System.Drawing.Point(4, 22)
        Me.tabColors.Name = "tabColors"
        Me.tabColors.Size = New System.Drawing.Size(428, 378)
        Me.tabColors.TabIndex = 2
        Me.tabColors.Text = "Colors"
        '
        'gpbSortColumn
        '
        Me.gpbSortColumn.Controls.Add(Me.rdoName)
        Me.gpbSortColumn.Controls.Add(Me.rdoPath)
        Me.gpbSortColumn.Controls.Add(Me.rdoWebsite)
        Me.gpbSortColumn.Controls.Add(Me.rdoPatch)
        Me.gpbSortColumn.Controls.Add(Me.rdoRating)
        Me.gpbSortColumn.Controls.Add(Me.rdoNotes)
        Me.gpbSortColumn.Location = New System.Drawing.Point(6, 6)
        Me.gpbSortColumn.Name = "gpbSortColumn"
        Me.gpbSortColumn.Size = New System.Drawing.Size(200, 94)
        Me.gpbSortColumn.TabIndex = 3
        Me.gpbSortColumn.Text = "Sort By"
        '
        'rdoName
        '
        Me.rdoName.Location = New System.Drawing.Point(10, 18)
        Me.rdoName.Name = "rdoName"
        Me.rdoName.Size = New System.Drawing.Size(90, 20)
        Me.rdoName.TabIndex = 4
        Me.rdoName.Text = "Name"
        '
        'rdoPath
        '
        Me.rdoPath.Location = New System.Drawing.Point(10, 42)
        Me.rdoPath.Name = "rdoPath"
        Me.rdoPath.Size = New System.Drawing.Size(90, 20)
        Me.rdoPath.TabIndex = 5
        Me.rdoPath.Text = "Connection IP"
        '
        'rdoWebsite
        '
        Me.rdoWebsite.Location = New System.Drawing.Point(10, 66)
        Me.rdoWebsite.Name = "rdoWebsite"
        Me.rdoWebsite.Size = New System.Drawing.Size(90, 20)
        Me.rdoWebsite.TabIndex = 6
        Me.rdoWebsite.Text = "Website"
        '
        'rdoPatch
        '
        Me.rdoPatch.Location = New System.Drawing.Point(105, 18)
        Me.rdoPatch.Name = "rdoPatch"
        Me.rdoPatch.Size = New System.Drawing.Size(90, 20)
        Me.rdoPatch.TabIndex = 7
        Me.rdoPatch.Text = "Patch Number"
        '
        'rdoRating
        '
        Me.rdoRating.Location = New System.Drawing.Point(105, 42)
        Me.rdoRating.Name = "rdoRating"
        Me.rdoRating.Size = New System.Drawing.Size(90, 20)
        Me.rdoRating.TabIndex = 8
        Me.rdoRating.Text = "Rating"
        '
        'rdoNotes
        '
        Me.rdoNotes.Location = New System.Drawing.Point(105, 66)
        Me.rdoNotes.Name = "rdoNotes"
        Me.rdoNotes.Size = New System.Drawing.Size(90, 20)
        Me.rdoNotes.TabIndex = 9
        Me.rdoNotes.Text = "Notes"
        '
        'gpbSortOrder
        '
        Me.gpbSortOrder.Controls.Add(Me.rdoAscend)
        Me.gpbSortOrder.Controls.Add(Me.rdoDescend)
        Me.gpbSortOrder.Location = New System.Drawing.Point(212, 6)
        Me.gpbSortOrder.Name = "gpbSortOrder"
        Me.gpbSortOrder.Size = New System.Drawing.Size(206, 94)
        Me.gpbSortOrder.TabIndex = 10
        Me.gpbSortOrder.Text = "Sort Order"
        '
        'rdoAscend
        '
        Me.rdoAscend.Location = New System.Drawing.Point(10, 18)
        Me.rdoAscend.Name = "rdoAscend"
        Me.rdoAscend.Size = New System.Drawing.Size(120, 20)
        Me.rdoAscend.TabIndex = 11
        Me.rdoAscend.Text = "Ascending"
        '
        'rdoDescend
        '
        Me.rdoDescend.Location = New System.Drawing.Point(10, 42)
        Me.rdoDescend.Name = "rdoDescend"
        Me.rdoDescend.Size = New System.Drawing.Size(120, 20)
        Me.rdoDescend.TabIndex = 12
        Me.rdoDescend.Text = "Descending"
        '
        'chkBrowser
        '
        Me.chkBrowser.Location = New System.Drawing.Point(12, 106)
        Me.chkBrowser.Name = "chkBrowser"
        Me.chkBrowser.Size = New System.Drawing.Size(400, 20)
        Me.chkBrowser.TabIndex = 13
        Me.chkBrowser.Text = "Open websites in the built-in browser"
        '
        'gpbLocations
        '
        Me.gpbLocations.Controls.Add(Me.cmdWoWPath)
        Me.gpbLocations.Controls.Add(Me.cmdRealmlistPath)
        Me.gpbLocations.Location = New System.Drawing.Point(6, 130)
        Me.gpbLocations.Name = "gpbLocations"
        Me.gpbLocations.Size = New System.Drawing.Size(206, 88)
        Me.gpbLocations.TabIndex = 14
        Me.gpbLocations.Text = "Locations"
        '
        'cmdWoWPath
        '
        Me.cmdWoWPath.BackColor = System.Drawing.Color.Transparent
        Me.cmdWoWPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdWoWPath.Location = New System.Drawing.Point(10, 18)
        Me.cmdWoWPath.Name = "cmdWoWPath"
        Me.cmdWoWPath.Size = New System.Drawing.Size(186, 25)
        Me.cmdWoWPath.TabIndex = 15
        Me.cmdWoWPath.Text = "Wow.exe..."
        Me.cmdWoWPath.UseVisualStyleBackColor = False
        '
        'cmdRealmlistPath
        '
        Me.cmdRealmlistPath.BackColor = System.Drawing.Color.Transparent
        Me.cmdRealmlistPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRealmlistPath.Location = New System.Drawing.Point(10, 48)
        Me.cmdRealmlistPath.Name = "cmdRealmlistPath"
        Me.cmdRealmlistPath.Size = New System.Drawing.Size(186, 25)
        Me.cmdRealmlistPath.TabIndex = 16
        Me.cmdRealmlistPath.Text = "Realmlist.wtf..."
        Me.cmdRealmlistPath.UseVisualStyleBackColor = False
        '
        'gpbBackup
        '
        Me.gpbBackup.Controls.Add(Me.cmdBackupRealmlist)
        Me.gpbBackup.Controls.Add(Me.cmdBackupList)
        Me.gpbBackup.Location = New System.Drawing.Point(212, 130)
        Me.gpbBackup.Name = "gpbBackup"
        Me.gpbBackup.Size = New System.Drawing.Size(206, 88)
        Me.gpbBackup.TabIndex = 17
        Me.gpbBackup.Text = "Backup"
        '
        'cmdBackupRealmlist
        '
        Me.cmdBackupRealmlist.BackColor = System.Drawing.Color.Transparent
        Me.cmdBackupRealmlist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBackupRealmlist.Location = New System.Drawing.Point(10, 18)
        Me.cmdBackupRealmlist.Name = "cmdBackupRealmlist"
        Me.cmdBackupRealmlist.Size = New System.Drawing.Size(186, 25)
        Me.cmdBackupRealmlist.TabIndex = 18
        Me.cmdBackupRealmlist.Text = "Backup Current Realmlist.wtf"
        Me.cmdBackupRealmlist.UseVisualStyleBackColor = False
        '
        'cmdBackupList
        '
        Me.cmdBackupList.BackColor = System.Drawing.Color.Transparent
        Me.cmdBackupList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBackupList.Location = New System.Drawing.Point(10, 48)
        Me.cmdBackupList.Name = "cmdBackupList"
        Me.cmdBackupList.Size = New System.Drawing.Size(186, 25)
        Me.cmdBackupList.TabIndex = 19
        Me.cmdBackupList.Text = "Backup Current Server List"
        Me.cmdBackupList.UseVisualStyleBackColor = False
        '
        'gpbRestore
        '
        Me.gpbRestore.Controls.Add(Me.cmdRestoreRealmlist)
        Me.gpbRestore.Controls.Add(Me.cmdRestoreList)
        Me.gpbRestore.Location = New System.Drawing.Point(6, 222)
        Me.gpbRestore.Name = "gpbRestore"
        Me.gpbRestore.Size = New System.Drawing.Size(206, 88)
        Me.gpbRestore.TabIndex = 20
        Me.gpbRestore.Text = "Restore"
        '
        'cmdRestoreRealmlist
        '
        Me.cmdRestoreRealmlist.BackColor = System.Drawing.Color.Transparent
        Me.cmdRestoreRealmlist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRestoreRealmlist.Location = New System.Drawing.Point(10, 18)
        Me.cmdRestoreRealmlist.Name = "cmdRestoreRealmlist"
        Me.cmdRestoreRealmlist.Size = New System.Drawing.Size(186, 25)
        Me.cmdRestoreRealmlist.TabIndex = 21
        Me.cmdRestoreRealmlist.Text = "Restore Realmlist"
        Me.cmdRestoreRealmlist.UseVisualStyleBackColor = False
        '
        'cmdRestoreList
        '
        Me.cmdRestoreList.BackColor = System.Drawing.Color.Transparent
        Me.cmdRestoreList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRestoreList.Location = New System.Drawing.Point(10, 48)
        Me.cmdRestoreList.Name = "cmdRestoreList"
        Me.cmdRestoreList.Size = New System.Drawing.Size(186, 25)
        Me.cmdRestoreList.TabIndex = 22
        Me.cmdRestoreList.Text = "Restore Server List"
        Me.cmdRestoreList.UseVisualStyleBackColor = False
        '
        'gpbSize
        '
        Me.gpbSize.Controls.Add(Me.cmdSaveWindowSize)
        Me.gpbSize.Controls.Add(Me.cmdSaveColumnWidths)
        Me.gpbSize.Location = New System.Drawing.Point(212, 222)
        Me.gpbSize.Name = "gpbSize"
        Me.gpbSize.Size = New System.Drawing.Size(206, 88)
        Me.gpbSize.TabIndex = 23
        Me.gpbSize.Text = "Sizes"
        '
        'cmdSaveWindowSize
        '
        Me.cmdSaveWindowSize.BackColor = System.Drawing.Color.Transparent
        Me.cmdSaveWindowSize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSaveWindowSize.Location = New System.Drawing.Point(10, 18)
        Me.cmdSaveWindowSize.Name = "cmdSaveWindowSize"
        Me.cmdSaveWindowSize.Size = New System.Drawing.Size(186, 25)
        Me.cmdSaveWindowSize.TabIndex = 24
        Me.cmdSaveWindowSize.Text = "Save Window Size"
        Me.cmdSaveWindowSize.UseVisualStyleBackColor = False
        '
        'cmdSaveColumnWidths
        '
        Me.cmdSaveColumnWidths.BackColor = System.Drawing.Color.Transparent
        Me.cmdSaveColumnWidths.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSaveColumnWidths.Location = New System.Drawing.Point(10, 48)
        Me.cmdSaveColumnWidths.Name = "cmdSaveColumnWidths"
        Me.cmdSaveColumnWidths.Size = New System.Drawing.Size(186, 25)
        Me.cmdSaveColumnWidths.TabIndex = 25
        Me.cmdSaveColumnWidths.Text = "Save Column Widths"
        Me.cmdSaveColumnWidths.UseVisualStyleBackColor = False
        '
        'gpbDelete
        '
        Me.gpbDelete.Controls.Add(Me.cmdEmptyList)
        Me.gpbDelete.Location = New System.Drawing.Point(6, 314)
        Me.gpbDelete.Name = "gpbDelete"
        Me.gpbDelete.Size = New System.Drawing.Size(206, 58)
        Me.gpbDelete.TabIndex = 26
        Me.gpbDelete.Text = "Server List"
        '
        'cmdEmptyList
        '
        Me.cmdEmptyList.BackColor = System.Drawing.Color.Transparent
        Me.cmdEmptyList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEmptyList.Location = New System.Drawing.Point(10, 18)
        Me.cmdEmptyList.Name = "cmdEmptyList"
        Me.cmdEmptyList.Size = New System.Drawing.Size(186, 25)
        Me.cmdEmptyList.TabIndex = 27
        Me.cmdEmptyList.Text = "Empty Server List"
        Me.cmdEmptyList.UseVisualStyleBackColor = False
        '
        'gpbWinColors
        '
        Me.gpbWinColors.Controls.Add(Me.cmdWinBack)
        Me.gpbWinColors.Controls.Add(Me.cmdWinFore)
        Me.gpbWinColors.Location = New System.Drawing.Point(6, 6)
        Me.gpbWinColors.Name = "gpbWinColors"
        Me.gpbWinColors.Size = New System.Drawing.Size(206, 88)
        Me.gpbWinColors.TabIndex = 28
        Me.gpbWinColors.Text = "Windows"
        '
        'cmdWinBack
        '
        Me.cmdWinBack.BackColor = System.Drawing.Color.Transparent
        Me.cmdWinBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdWinBack.Location = New System.Drawing.Point(10, 18)
        Me.cmdWinBack.Name = "cmdWinBack"
        Me.cmdWinBack.Size = New System.Drawing.Size(186, 25)
        Me.cmdWinBack.TabIndex = 29
        Me.cmdWinBack.Text = "Background..."
        Me.cmdWinBack.UseVisualStyleBackColor = False
        '
        'cmdWinFore
        '
        Me.cmdWinFore.BackColor = System.Drawing.Color.Transparent
        Me.cmdWinFore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdWinFore.Location = New System.Drawing.Point(10, 48)
        Me.cmdWinFore.Name = "cmdWinFore"
        Me.cmdWinFore.Size = New System.Drawing.Size(186, 25)
        Me.cmdWinFore.TabIndex = 30
        Me.cmdWinFore.Text = "Text..."
        Me.cmdWinFore.UseVisualStyleBackColor = False
        '
        'gpbBtnColors
        '
        Me.gpbBtnColors.Controls.Add(Me.cmdBtnBack)
        Me.gpbBtnColors.Controls.Add(Me.cmdBtnFore)
        Me.gpbBtnColors.Location = New System.Drawing.Point(212, 6)
        Me.gpbBtnColors.Name = "gpbBtnColors"
        Me.gpbBtnColors.Size = New System.Drawing.Size(206, 88)
        Me.gpbBtnColors.TabIndex = 31
        Me.gpbBtnColors.Text = "Buttons"
        '
        'cmdBtnBack
        '
        Me.cmdBtnBack.BackColor = System.Drawing.Color.Transparent
        Me.cmdBtnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBtnBack.Location = New System.Drawing.Point(10, 18)
        Me.cmdBtnBack.Name = "cmdBtnBack"
        Me.cmdBtnBack.Size = New System.Drawing.Size(186, 25)
        Me.cmdBtnBack.TabIndex = 32
        Me.cmdBtnBack.Text = "Background..."
        Me.cmdBtnBack.UseVisualStyleBackColor = False
        '
        'cmdBtnFore
        '
        Me.cmdBtnFore.BackColor = System.Drawing.Color.Transparent
        Me.cmdBtnFore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBtnFore.Location = New System.Drawing.Point(10, 48)
        Me.cmdBtnFore.Name = "cmdBtnFore"
        Me.cmdBtnFore.Size = New System.Drawing.Size(186, 25)
        Me.cmdBtnFore.TabIndex = 33
        Me.cmdBtnFore.Text = "Text..."
        Me.cmdBtnFore.UseVisualStyleBackColor = False
        '
        'gpbTxtColors
        '
        Me.gpbTxtColors.Controls.Add(Me.cmdTxtBack)
        Me.gpbTxtColors.Controls.Add(Me.cmdTxtFore)
        Me.gpbTxtColors.Location = New System.Drawing.Point(6, 98)
        Me.gpbTxtColors.Name = "gpbTxtColors"
        Me.gpbTxtColors.Size = New System.Drawing.Size(206, 88)
        Me.gpbTxtColors.TabIndex = 34
        Me.gpbTxtColors.Text = "Text Boxes"
        '
        'cmdTxtBack
        '
        Me.cmdTxtBack.BackColor = System.Drawing.Color.Transparent
        Me.cmdTxtBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTxtBack.Location = New System.Drawing.Point(10, 18)
        Me.cmdTxtBack.Name = "cmdTxtBack"
        Me.cmdTxtBack.Size = New System.Drawing.Size(186, 25)
        Me.cmdTxtBack.TabIndex = 35
        Me.cmdTxtBack.Text = "Background..."
        Me.cmdTxtBack.UseVisualStyleBackColor = False
        '
        'cmdTxtFore
        '
        Me.cmdTxtFore.BackColor = System.Drawing.Color.Transparent
        Me.cmdTxtFore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTxtFore.Location = New System.Drawing.Point(10, 48)
        Me.cmdTxtFore.Name = "cmdTxtFore"
        Me.cmdTxtFore.Size = New System.Drawing.Size(186, 25)
        Me.cmdTxtFore.TabIndex = 36
        Me.cmdTxtFore.Text = "Text..."
        Me.cmdTxtFore.UseVisualStyleBackColor = False
        '
        'gpbDgvColors
        '
        Me.gpbDgvColors.Controls.Add(Me.cmdDgvGrid)
        Me.gpbDgvColors.Location = New System.Drawing.Point(212, 98)
        Me.gpbDgvColors.Name = "gpbDgvColors"
        Me.gpbDgvColors.Size = New System.Drawing.Size(206, 58)
        Me.gpbDgvColors.TabIndex = 37
        Me.gpbDgvColors.Text = "Server List"
        '
        'cmdDgvGrid
        '
        Me.cmdDgvGrid.BackColor = System.Drawing.Color.Transparent
        Me.cmdDgvGrid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDgvGrid.Location = New System.Drawing.Point(10, 18)
        Me.cmdDgvGrid.Name = "cmdDgvGrid"
        Me.cmdDgvGrid.Size = New System.Drawing.Size(186, 25)
        Me.cmdDgvGrid.TabIndex = 38
        Me.cmdDgvGrid.Text = "Grid Lines..."
        Me.cmdDgvGrid.UseVisualStyleBackColor = False
        '
        'cmdResetAllColors
        '
        Me.cmdResetAllColors.BackColor = System.Drawing.Color.Transparent
        Me.cmdResetAllColors.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdResetAllColors.Location = New System.Drawing.Point(16, 196)
        Me.cmdResetAllColors.Name = "cmdResetAllColors"
        Me.cmdResetAllColors.Size = New System.Drawing.Size(186, 25)
        Me.cmdResetAllColors.TabIndex = 39
        Me.cmdResetAllColors.Text = "Reset All Colors"
        Me.cmdResetAllColors.UseVisualStyleBackColor = False
        '
        'OK_Button
        '
        Me.OK_Button.BackColor = System.Drawing.Color.Gainsboro
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(272, 424)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(85, 25)
        Me.OK_Button.TabIndex = 40
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.BackColor = System.Drawing.Color.Gainsboro
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Location = New System.Drawing.Point(363, 424)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 25)
        Me.Cancel_Button.TabIndex = 41
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'frmOptions
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(460, 461)
        Me.Controls.Add(Me.tabOptions)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.gpbDgvColors.ResumeLayout(False)
        Me.gpbTxtColors.ResumeLayout(False)
        Me.gpbBtnColors.ResumeLayout(False)
        Me.gpbWinColors.ResumeLayout(False)
        Me.gpbDelete.ResumeLayout(False)
        Me.gpbSize.ResumeLayout(False)
        Me.gpbRestore.ResumeLayout(False)
        Me.gpbBackup.ResumeLayout(False)
        Me.gpbLocations.ResumeLayout(False)
        Me.gpbSortOrder.ResumeLayout(False)
        Me.gpbSortColumn.ResumeLayout(False)
        Me.tabColors.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dlgWinBack As System.Windows.Forms.ColorDialog
    Friend WithEvents dlgWinFore As System.Windows.Forms.ColorDialog
    Friend WithEvents dlgBtnBack As System.Windows.Forms.ColorDialog
    Friend WithEvents dlgBtnFore As System.Windows.Forms.ColorDialog
    Friend WithEvents dlgTxtBack As System.Windows.Forms.ColorDialog
    Friend WithEvents dlgTxtFore As System.Windows.Forms.ColorDialog
    Friend WithEvents dlgDgvGrid As System.Windows.Forms.ColorDialog
    Friend WithEvents cdgPathOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabColors As System.Windows.Forms.TabPage
    Friend WithEvents gpbSortColumn As System.Windows.Forms.GroupBox
    Friend WithEvents rdoName As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPath As System.Windows.Forms.RadioButton
    Friend WithEvents rdoWebsite As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPatch As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRating As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNotes As System.Windows.Forms.RadioButton
    Friend WithEvents gpbSortOrder As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAscend As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDescend As System.Windows.Forms.RadioButton
    Friend WithEvents chkBrowser As System.Windows.Forms.CheckBox
    Friend WithEvents gpbLocations As System.Windows.Forms.GroupBox
    Friend WithEvents cmdWoWPath As System.Windows.Forms.Button
    Friend WithEvents cmdRealmlistPath As System.Windows.Forms.Button
    Friend WithEvents gpbBackup As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBackupRealmlist As System.Windows.Forms.Button
    Friend WithEvents cmdBackupList As System.Windows.Forms.Button
    Friend WithEvents gpbRestore As System.Windows.Forms.GroupBox
    Friend WithEvents cmdRestoreRealmlist As System.Windows.Forms.Button
    Friend WithEvents cmdRestoreList As System.Windows.Forms.Button
    Friend WithEvents gpbSize As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSaveWindowSize As System.Windows.Forms.Button
    Friend WithEvents cmdSaveColumnWidths As System.Windows.Forms.Button
    Friend WithEvents gpbDelete As System.Windows.Forms.GroupBox
    Friend WithEvents cmdEmptyList As System.Windows.Forms.Button
    Friend WithEvents gpbWinColors As System.Windows.Forms.GroupBox
    Friend WithEvents cmdWinBack As System.Windows.Forms.Button
    Friend WithEvents cmdWinFore As System.Windows.Forms.Button
    Friend WithEvents gpbBtnColors As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBtnBack As System.Windows.Forms.Button
    Friend WithEvents cmdBtnFore As System.Windows.Forms.Button
    Friend WithEvents gpbTxtColors As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTxtBack As System.Windows.Forms.Button
    Friend WithEvents cmdTxtFore As System.Windows.Forms.Button
    Friend WithEvents gpbDgvColors As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDgvGrid As System.Windows.Forms.Button
    Friend WithEvents cmdResetAllColors As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
