''' <summary>
''' Options dialog over the program's settings. Colour buttons open a colour dialog and apply the
''' pick through a setter at once, and OK then saves the sort, the colours and the browser checkbox
''' before closing. The WoW and realmlist paths go into the WoWPath table of WoWServer.mdb, which
''' sits in the application folder. Each database helper opens its own connection and closes it
''' before returning. Backup and restore copy a file to or from a .bak beside it, then refresh
''' whatever shows the restored data.
''' </summary>
Public Class frmOptions

    ''' <summary>
    ''' Saves the sort, the colours now shown on the forms and the browser choice, then closes.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The three saves run before Close, so every setting is stored by the time the form goes
        ' away.
        sChangeSorting()
        sInsertColors()
        My.Settings.vBrowser = chkBrowser.Checked
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel skips sChangeSorting, sInsertColors and the browser setting, so none of them is
        ' saved here, even though colour picks were already applied to the forms.
        Me.Close()
    End Sub

    '############################################################################################################
    '                             Colours: each is applied at once and saved by OK.
    '############################################################################################################

    Private Sub cmdWinBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWinBack.Click
        ' Only an OK result calls the setter, so cancelling the colour dialog leaves the current
        ' colour as it was.
        If dlgWinBack.ShowDialog() = DialogResult.OK Then sSetWindowBack()
    End Sub

    Private Sub cmdWinFore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWinFore.Click
        If dlgWinFore.ShowDialog() = DialogResult.OK Then sSetWindowFore()
    End Sub

    Private Sub cmdBtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBtnBack.Click
        If dlgBtnBack.ShowDialog() = DialogResult.OK Then sSetButtonBack()
    End Sub

    Private Sub cmdBtnFore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBtnFore.Click
        If dlgBtnFore.ShowDialog() = DialogResult.OK Then sSetButtonFore()
    End Sub

    Private Sub cmdTxtBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTxtBack.Click
        If dlgTxtBack.ShowDialog() = DialogResult.OK Then sSetTextboxBack()
    End Sub

    Private Sub cmdTxtFore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTxtFore.Click
        If dlgTxtFore.ShowDialog() = DialogResult.OK Then sSetTextboxFore()
    End Sub

    Private Sub cmdDgvGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDgvGrid.Click
        If dlgDgvGrid.ShowDialog() = DialogResult.OK Then sSetDatagridviewGrid()
    End Sub

    Private Sub cmdResetAllColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetAllColors.Click
        sResetAllColors()
    End Sub

    '############################################################################################################
    '                             Locations of Wow.exe and realmlist.wtf.
    '############################################################################################################

    Private Sub cmdWoWPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWoWPath.Click
        ' cdgPathOpen is shared with the realmlist button, so its Filter and Title are set again
        ' on every click.
        cdgPathOpen.Filter = "Executable (*.exe)|*.exe|All Files (*.*)|*.*"
        cdgPathOpen.Title = "WoW Path"
        If cdgPathOpen.ShowDialog() = DialogResult.OK Then
            ' The path is written to the database before sCurrentPatch runs, so sCurrentPatch sees
            ' the new location.
            sSavePath("WoWPathInfo", cdgPathOpen.FileName)
            sCurrentPatch()
        End If
    End Sub

    Private Sub cmdRealmlistPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRealmlistPath.Click
        cdgPathOpen.Filter = "WTF File (*.wtf)|*.wtf|All Files (*.*)|*.*"
        cdgPathOpen.Title = "Realmlist Path"
        If cdgPathOpen.ShowDialog() = DialogResult.OK Then
            ' As with the WoW path, the save comes before sCurrentRealm.
            sSavePath("WoWRLPath", cdgPathOpen.FileName)
            sCurrentRealm()
        End If
    End Sub

    ''' <summary>
    ''' Stores a path in the single WoWPath row. strColumn is one of the two column names above.
    ''' </summary>
    Private Sub sSavePath(ByVal strColumn As String, ByVal strPath As String)
        Dim Cnx1 As New ADODB.Connection
        Cnx1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"
        Cnx1.Open()

        Dim Cmd1 As New ADODB.Command
        Cmd1.ActiveConnection = Cnx1
        ' Only the value is a parameter, while strColumn is put into the SQL text as given. With
        ' no WHERE clause, every row of WoWPath gets the value.
        Cmd1.CommandText = "UPDATE WoWPath SET " & strColumn & " = ?"
        ' The array fills the single ? in order, so strPath becomes the new column value.
        Cmd1.Execute(, New Object() {strPath})

        Cnx1.Close()
    End Sub

    '############################################################################################################
    '                             Backup and restore, named as sBackup and sListBackup name them.
    '############################################################################################################

    Private Sub cmdBackupRealmlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackupRealmlist.Click
        Dim strPath As String = fRealmlistPath()
        ' Replace with count -1 and binary compare changes every ".wtf" and matches case, so
        ' C:\WoW\realmlist.wtf backs up to C:\WoW\realmlist.bak.
        sCopyFile(strPath, Replace(strPath, ".wtf", ".bak", 1, -1, CompareMethod.Binary))
    End Sub

    Private Sub cmdBackupList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackupList.Click
        sCopyFile(Application.StartupPath & "\WoWServer.mdb", Application.StartupPath & "\WoWServer.bak")
    End Sub

    Private Sub cmdRestoreRealmlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestoreRealmlist.Click
        Dim strPath As String = fRealmlistPath()
        ' The copy runs from the .bak back to the .wtf, and then sCurrentRealm shows the restored
        ' realm.
        sCopyFile(Replace(strPath, ".wtf", ".bak", 1, -1, CompareMethod.Binary), strPath)
        sCurrentRealm()
    End Sub

    Private Sub cmdRestoreList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestoreList.Click
        sCopyFile(Application.StartupPath & "\WoWServer.bak", Application.StartupPath & "\WoWServer.mdb")
        ' sRefresh runs after the database file is overwritten, so the list reloads from the
        ' restored copy.
        sRefresh()
    End Sub

    ''' <summary>
    ''' Copies over any existing file. Error 53 means the file to copy is missing.
    ''' </summary>
    Private Sub sCopyFile(ByVal strSource As String, ByVal strDestination As String)
        ' Any error in the copy jumps to errHandler, so the success message shows only when
        ' FileCopy returns normally.
        On Error GoTo errHandler
        FileSystem.FileCopy(strSource, strDestination)
        MsgBox("'" & strSource & "' successfully copied to '" & strDestination & "'!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Success")
        Exit Sub

errHandler:
        ' Error 53 gets its own message naming the source. Any other error shows its number and
        ' description.
        If (Err.Number = 53) Then
            MsgBox("The file '" & strSource & "' does not exist.", MsgBoxStyle.OkOnly, "Error")
        Else
            MsgBox("Error Number: " & Err.Number & vbCrLf _
                   & "Error Description: " & vbCrLf & Err.Description, MsgBoxStyle.OkOnly, "Error")
        End If
    End Sub

    Private Function fRealmlistPath() As String
        Dim Cnx1 As New ADODB.Connection
        Cnx1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"
        Cnx1.Open()

        Dim Rst1 As New ADODB.Recordset
        Rst1.ActiveConnection = Cnx1
        ' Only the first row's WoWRLPath is read, matching the single-row table that sSavePath
        ' updates.
        Rst1.Open("SELECT WoWRLPath FROM WoWPath")
        fRealmlistPath = CStr(Rst1.Fields("WoWRLPath").Value)

        Cnx1.Close()
    End Function

    '############################################################################################################
    '                             Server list and sizes.
    '############################################################################################################

    Private Sub cmdEmptyList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmptyList.Click
        ' This reuses frmMain's menu handler, passing on this form's sender and arguments.
        frmMain.fleEmptyList_Click(sender, e)
    End Sub

    Private Sub cmdSaveWindowSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveWindowSize.Click
        ' Both size buttons save at once, without waiting for OK.
        sChangeWindowSize()
    End Sub

    Private Sub cmdSaveColumnWidths_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveColumnWidths.Click
        sChangeColumnWidths()
    End Sub
End Class
