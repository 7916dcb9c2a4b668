Imports System.Drawing.Drawing2D
Imports System.IO

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents hlpToolbar As System.Windows.Forms.ToolStripMenuItem

    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Dim cMsg As Short
        ' Makes the grid's current row the selected one, so SelectedRows(0) below is the row under
        ' the cursor. An empty grid has no current row, and then nothing is deleted.
        If dgvServer.CurrentRow Is Nothing Then Exit Sub
        dgvServer.CurrentRow.Selected = True
        ' Single quotes are doubled so the name can sit inside the SQL literal built below; for
        ' example, It's Live becomes It''s Live.
        Dim aServerName As String = CStr(Me.dgvServer.SelectedRows(0).Cells(0).Value)
        aServerName = Replace(aServerName, "'", "''")

        ' The prompt shows the cell's original, unescaped value. MsgBox's result is narrowed to
        ' Short and compared with vbYes, so only Yes deletes.
        cMsg = CShort(MsgBox("Are you sure you want to delete " & Me.dgvServer.SelectedRows(0).Cells(0).Value & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete"))
        If cMsg = vbYes Then
            ' Every handler in this class builds this same connection string.
            Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"

            Dim Cnx1 As New ADODB.Connection

            'Specifies connection string.
            Cnx1.ConnectionString = connectionString
            Cnx1.Open()

            Dim strSQL As String = ""
            ' Jet accepts DELETE *. The row's other five values must match too, so another server
            ' with the same name stays; they go in as parameters.
            strSQL = strSQL & "DELETE * "
            strSQL = strSQL & "FROM ServerInfo "
            strSQL = strSQL & "WHERE ServerName = '" & aServerName & "'"
            ' The five ? placeholders are filled by position from the array passed to Execute, so
            ' their order must stay Path, Website, Patch, Rating, Notes to match grid columns 1 to
            ' 5.
            strSQL = strSQL & " AND ServerPath = ? AND ServerWebsite = ? AND ServerPatch = ? AND ServerRating = ? AND ServerNotes = ?"
            Dim Cmd1 As New ADODB.Command
            Cmd1.ActiveConnection = Cnx1
            Cmd1.CommandText = strSQL
            With Me.dgvServer.SelectedRows(0)
                Cmd1.Execute(, New Object() {.Cells(1).Value, .Cells(2).Value, .Cells(3).Value, .Cells(4).Value, .Cells(5).Value})
            End With

            Cnx1.Close()
            ' Called only on the Yes branch, after the delete has run and the connection is
            ' closed.
            sRefresh()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        ' ShowDialog is modal, so this handler waits until the add form closes.
        frmAdd.ShowDialog()
    End Sub


    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        ' An empty grid has no current row, and then no server is set.
        If dgvServer.CurrentRow Is Nothing Then Exit Sub
        dgvServer.CurrentRow.Selected = True
        ' Grid column 1 is the server path, the same column the delete matches against ServerPath;
        ' this is the value written into the realmlist.
        Dim aServerRL As String = CStr(Me.dgvServer.SelectedRows(0).Cells(1).Value)

        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"

        Dim Cnx1 As New ADODB.Connection

        'Specifies connection string.
        Cnx1.ConnectionString = connectionString

        'Open connection.
        Cnx1.Open()

        'Recordset object references an open table from a database.
        Dim Rst1 As New ADODB.Recordset
        Rst1.ActiveConnection = Cnx1
        With Rst1 : .CursorLocation = ADODB.CursorLocationEnum.adUseClient : .CursorType = ADODB.CursorTypeEnum.adOpenDynamic : .LockType = ADODB.LockTypeEnum.adLockOptimistic : End With

        Dim strSQL As String = ""
        strSQL = strSQL & "SELECT WoWRLPath "
        strSQL = strSQL & "FROM WoWPath"
        Rst1.Open(strSQL)

        ' With an empty WoWPath table, nothing is changed. Control falls through to errHandler
        ' with Err.Number 0, which closes the connection and exits.
        If (Rst1.BOF And Rst1.EOF) Then
        Else
            Dim WoWRLPath As String = CStr(Rst1.Fields("WowRLPath").Value)
            ' The handler is armed only here, so only failures from here on jump to errHandler.
            ' sBackup runs before sRealmChange with the same path, so if the backup fails, the
            ' realmlist is not rewritten.
            On Error GoTo errHandler
            sBackup(WoWRLPath)
            sRealmChange(WoWRLPath, aServerRL)
            MsgBox("Realmlist successfully changed to " & Me.dgvServer.SelectedRows(0).Cells(0).Value & "!", MsgBoxStyle.OkOnly, "Change Successful")
            sCurrentRealm()
        End If

        Rst1 = Nothing

' Reached two ways: by falling through after success, or by a jump on error. Err.Number tells the
' two apart below.
errHandler:
        ' Both paths close the connection, and its recordset with it, before any new one is opened.
        Cnx1.Close()
        ' Runtime error 53 is "File not found", and a missing folder raises
        ' DirectoryNotFoundException. Either means the stored realmlist path no longer points to a file.
        If (Err.Number = 53) Or (TypeOf Err.GetException() Is System.IO.DirectoryNotFoundException) Then
            ' The dialog from frmOptions is reused, with its filter and title set here for a .wtf
            ' file.
            frmOptions.cdgPathOpen.Filter = "WTF File (*.wtf)|*.wtf|All Files (*.*)|*.*"
            frmOptions.cdgPathOpen.Title = "Realmlist Path"
            frmOptions.cdgPathOpen.ShowDialog()

            Dim aWoWRLPath As String = frmOptions.cdgPathOpen.FileName
            ' If the dialog leaves the file name empty, nothing is stored.
            If Not aWoWRLPath = "" Then

                connectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"

                Cnx1 = New ADODB.Connection

                'Specifies connection string.
                Cnx1.ConnectionString = connectionString
                Cnx1.Open()

                strSQL = ""
                ' With no WHERE clause, every row of WoWPath gets the new path; the reads above
                ' use only the first row.
                strSQL = strSQL & "UPDATE WoWPath "
                strSQL = strSQL & "SET WoWRLPath = '" & Replace(aWoWRLPath, "'", "''") & "'"
                Cnx1.Execute(strSQL)

                Cnx1.Close()

                MsgBox("Realmlist Path successfully changed to '" & aWoWRLPath & "'!",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Success")
                ' Only the path is saved here. The realm is not changed until Set is pressed
                ' again.
                sCurrentRealm()
            End If
        ElseIf (Err.Number = 0) Then
            ' Err.Number 0 means the success path fell through to the label.
            Exit Sub
        Else
            MsgBox("Error Number: " & Err.Number & vbCrLf _
                   & "Error Description: " & vbCrLf & Err.Description, MsgBoxStyle.OkOnly, "Error")
        End If
    End Sub


    Private Sub cmdWoW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWoW.Click

        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"

        Dim Cnx1 As New ADODB.Connection

        'Specifies connection string.
        Cnx1.ConnectionString = connectionString

        'Open connection.
        Cnx1.Open()

        'Recordset object references an open table from a database.
        Dim Rst1 As New ADODB.Recordset
        Rst1.ActiveConnection = Cnx1
        With Rst1 : .CursorLocation = ADODB.CursorLocationEnum.adUseClient : .CursorType = ADODB.CursorTypeEnum.adOpenDynamic : .LockType = ADODB.LockTypeEnum.adLockOptimistic : End With

        Dim strSQL As String = ""
        strSQL = strSQL & "SELECT WoWPathInfo "
        strSQL = strSQL & "FROM WoWPath"

        Rst1.Open(strSQL)

        ' An empty WoWPath table ends here with a message and nothing is launched.
        If (Rst1.BOF And Rst1.EOF) Then
            MsgBox("The following error has occurred: " & Err.Description)
        Else
            Rst1.MoveFirst()
            Dim WoWExePath As String = CStr(Rst1.Fields("WoWPathInfo").Value)
            On Error GoTo errHandler
            ' Shell starts the stored executable minimized with focus. A missing file raises
            ' runtime error 53, handled below.
            Shell(WoWExePath, AppWinStyle.MinimizedFocus)
        End If
        Rst1 = Nothing
        Cnx1.Close()

        ' Keeps the success path from running into errHandler.
        Exit Sub

errHandler:
        ' The connection that read the path is still open when Shell fails.
        Cnx1.Close()
        If (Err.Number = 53) Then
            MsgBox("The location that you have selected for Wow.exe does not exist or does not contain Wow.exe.")
            ' The same shared dialog is now set up to pick an executable.
            frmOptions.cdgPathOpen.Filter = "Executable (*.exe)|*.exe|All Files (*.*)|*.*"
            frmOptions.cdgPathOpen.Title = "WoW Path"
            frmOptions.cdgPathOpen.ShowDialog()

            Dim aWoWEXEPath As String = frmOptions.cdgPathOpen.FileName
            If Not aWoWEXEPath = "" Then

                connectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"

                Cnx1 = New ADODB.Connection

                'Specifies connection string.
                Cnx1.ConnectionString = connectionString
                Cnx1.Open()

                strSQL = ""
                strSQL = strSQL & "UPDATE WoWPath "
                ' Like the realmlist update, this has no WHERE clause, so it sets the path in
                ' every row.
                strSQL = strSQL & "SET WoWPathInfo = '" & Replace(aWoWEXEPath, "'", "''") & "'"
                Cnx1.Execute(strSQL)

                Cnx1.Close()

                MsgBox("WoW Path successfully changed to '" & aWoWEXEPath & "'!", MsgBoxStyle.Information + _
                        MsgBoxStyle.OkOnly, "Success")
                ' After a new path is saved, the game is not started; the user presses the button
                ' again.
                sCurrentPatch()
            End If
        Else
            MsgBox("ERROR" & vbCrLf & vbCrLf _
                   & CStr(Err.Number) & ": " & Err.Description)
        End If

        ' Runs after either branch and writes the error number and description to the debug
        ' output.
        Debug.Print("#: " & CStr(Err.Number) & ", Description: " & Err.Description)
        Exit Sub
        Resume
    End Sub

    Public Sub fleEmptyList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fleEmptyList.Click
        Dim cMsg As Short
        cMsg = CShort(MsgBox("Are you sure you want to empty the server list?" & vbCrLf & vbCrLf & _
               "Note that you may receive an error message. Please ignore this.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Empty Server List"))
        If cMsg = vbYes Then
            Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"

            Dim Cnx1 As New ADODB.Connection

            'Specifies connection string.
            Cnx1.ConnectionString = connectionString
            Cnx1.Open()

            Dim strSQL As String = ""
            ' With no WHERE clause, every ServerInfo row is removed; the WoWPath table is
            ' untouched.
            strSQL = strSQL & "DELETE * "
            strSQL = strSQL & "FROM ServerInfo "
            Cnx1.Execute(strSQL)

            Cnx1.Close()

            ' Runs only after the Yes answer and once the connection is closed.
            sRefresh()
        End If
    End Sub

    Public Sub fleExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fleExit.Click
        ' Application.Exit still raises FormClosing on open forms, so the settings below are saved
        ' just as they are with the Exit button's Me.Close.
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Each context-menu toggle's CheckState is copied into its matching My.Settings entry, one
        ' assignment per item.
        My.Settings.vPaths = cxtPaths.CheckState
        My.Settings.vWebsites = cxtWebsites.CheckState
        My.Settings.vRatings = cxtRatings.CheckState
        My.Settings.vNotes = cxtNotes.CheckState
        My.Settings.vShowHelpWebsites = cxtHelpWebsites.CheckState
        My.Settings.vShowServerLists = cxtServerLists.CheckState
        My.Settings.vPatchMirrors = cxtPatchMirrors.CheckState
        My.Settings.vPatches = cxtPatches.CheckState
        ' The column-width and window-size helpers are called after the toggle states have been
        ' stored.
        sChangeColumnWidths()
        sChangeWindowSize()
    End Sub
End Class
