Public Class frmAdd

    ''' <summary>
    ''' The dialog is hidden, not destroyed, when it closes, so the boxes are emptied each time it
    ''' is shown again.
    ''' </summary>
    Private Sub frmAdd_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            For Each ctr As Control In Me.Controls
                If TypeOf ctr Is TextBox Then ctr.Text = ""
            Next
        End If
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"

        Dim Cnx1 As New ADODB.Connection

        'Specifies connection string.
        Cnx1.ConnectionString = connectionString
        Cnx1.Open()

        ' The six values go in as parameters, in the order of the column list.
        Dim Cmd1 As New ADODB.Command
        Cmd1.ActiveConnection = Cnx1
        Cmd1.CommandText = "INSERT INTO ServerInfo (ServerName, ServerPath, ServerWebsite, ServerPatch, ServerRating, ServerNotes) VALUES (?, ?, ?, ?, ?, ?)"
        Cmd1.Execute(, New Object() {txtServerName.Text, txtServerPath.Text, txtServerWebsite.Text, txtServerPatch.Text, txtServerRating.Text, txtServerNotes.Text})

        Cnx1.Close()

        sRefresh()
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
