Imports System.IO

''' <summary>
''' The program's own start, and the update check that follows it.
''' </summary>
Module StartTests

    Public Sub Start_ShowsTheSavedListSortedWithSavedWidthsAndSize()
        Sql("INSERT INTO ServerInfo VALUES ('Alpha', 'a.example', 'http://a.example', '3.3.5', '2', 'first')")
        Sql("INSERT INTO ServerInfo VALUES ('Bravo', 'b.example', 'http://b.example', '2.4.3', '9', 'second')")
        Sql("INSERT INTO ServerInfo VALUES ('Charlie', 'c.example', 'http://c.example', '4.0.1', '5', 'third')")
        ' Sorted by rating, descending.
        Sql("UPDATE DatagridOptions SET SortColumn = 4, SortOrder = 2, Column0 = 111, Column1 = 122, Column2 = 133, Column3 = 84, Column4 = 95, Column5 = 106")
        Sql("UPDATE WindowSize SET Width = 900, Height = 520")
        Switchex.My.MySettings.Default.vUpdates = True
        WhenShown(Of Switchex.frmMain)(
            Sub(main)
                Equal("Bravo,Charlie,Alpha", Column(main, 0), "names in rating order")
                Equal("9,5,2", Column(main, 4), "ratings")
                Equal("2.4.3,4.0.1,3.3.5", Column(main, 3), "patches")
                Equal("second,third,first", Column(main, 5), "notes")
                Equal("111,122,133,84,95,106", String.Join(",", From c In main.dgvServer.Columns.Cast(Of DataGridViewColumn)() Select c.Width), "column widths")
                Equal(New Size(900, 520), main.Size, "window size")
                Check(File.Exists(Path.Combine(Folder, "WoWServer.bak")), "WoWServer.bak made at start")
                ' The check for updates finds the program's own version and says nothing; the
                ' realm and patch boxes are filled.
                Pump(3500)
                Equal("Please set your realmlist.wtf location.", main.txtCurrentRealm.Text, "realm box")
                Equal("Please set your WoW.exe location.", main.txtCurrentPatch.Text, "patch box")
                Check(Not File.Exists(Path.Combine(Folder, "version.txt")), "version.txt removed")
                main.cxtPaths.PerformClick()
                main.Close()
            End Sub)
        Global.Switchex.My.MyProject.Application.Run(New String() {})
        ' The settings were saved on exit.
        Switchex.My.MySettings.Default.Reload()
        Equal(CheckState.Unchecked, Switchex.My.MySettings.Default.vPaths, "saved choice to hide the IP column")
    End Sub

    Public Sub Start_WithTheUpdateHostUnreachable_StaysSilentAndShowsTheRealmAndPatch()
        Dim own = File.ReadAllText(VersionFile)
        ' With no version file, the update server answers 404, and the download fails as it does
        ' when the host can't be reached.
        File.Delete(VersionFile)
        Switchex.My.MySettings.Default.vUpdates = True
        Try
            Dim main = StartMain()
            Pump(3500)
            Equal("Please set your realmlist.wtf location.", main.txtCurrentRealm.Text, "realm box")
            Equal("Please set your WoW.exe location.", main.txtCurrentPatch.Text, "patch box")
        Finally
            File.WriteAllText(VersionFile, own)
        End Try
    End Sub

End Module
