Imports System.IO

''' <summary>
''' The Help menu and the website links. Mono's browser control shows no page, so
''' a link is seen to open in the built-in browser window.
''' </summary>
Module HelpTests

    ''' <summary>
    ''' Reset sets frmBrowser to Nothing before each test, so the first read of this default
    ''' instance in a test gets a new form that is not yet visible. Its Visible therefore shows
    ''' whether the program itself opened the browser window.
    ''' </summary>
    Private Function Browser() As Form
        Return Switchex.My.MyProject.Forms.frmBrowser
    End Function

    Public Sub CheckForUpdates_OffersANewerVersionAndSaysWhenThereIsNone()
        ' Reset returns every setting to its default before each test, so each test that needs the
        ' built-in browser sets vBrowser again before the main window loads.
        Switchex.My.MySettings.Default.vBrowser = True
        Dim main = StartMain()
        Dim own = GetType(Switchex.frmMain).Assembly.GetName().Version.ToString()
        Try
            ' A line break that ends the published text is no part of the version.
            File.WriteAllText(VersionFile, own & vbLf)
            ' The reply is queued before the click because PerformClick blocks inside the modal
            ' message box until the harness timer answers it. A box with no queued answer is noted
            ' as unexpected and closed after ten seconds.
            Reply("There are no updates available at this time.", "OK")
            main.CheckForUpdatesToolStripMenuItem.PerformClick()
            File.WriteAllText(VersionFile, "9.9.9.9")
            Reply("Update available!" & vbCrLf & vbCrLf & "VERSIONS:" & vbCrLf & "Current: " & own & vbCrLf & "Update: 9.9.9.9" & vbCrLf & vbCrLf & "Click OK to download.", "OK")
            main.CheckForUpdatesToolStripMenuItem.PerformClick()
            Check(Browser().Visible, "the download page opens in frmBrowser")
        Finally
            ' The update server runs for the whole test run, and Reset never rewrites VersionFile.
            ' Restoring it here, even when a check fails, keeps later tests from being offered an
            ' update.
            File.WriteAllText(VersionFile, own)
        End Try
        Reply("There are no updates available at this time.", "OK")
        main.CheckForUpdatesToolStripMenuItem.PerformClick()
        ' The final check, made with no update published, must not leave version.txt behind in the
        ' folder.
        Check(Not File.Exists(Path.Combine(Folder, "version.txt")), "version.txt removed")
    End Sub

    Public Sub About_ShowsTheVersion()
        Dim main = StartMain()
        main.hlpAbout.PerformClick()
        Pump(200)
        Dim about = Switchex.My.MyProject.Forms.AboutBox1
        Check(about.Visible, "About shown")
        ' The expected text comes from the entry assembly, the one whose Main started this
        ' process, not from the frmMain assembly used in the update test.
        Equal("Version " & Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString(), about.lblVersion.Text, "version")
    End Sub

    Public Sub Changelog_OpensTheShippedChangelogInNotepad()
        Dim main = StartMain()
        ' ChildOutput points standard output at a capture file while the click runs and waits up
        ' to ten seconds for text. The started program is judged only by what it prints, here the
        ' changelog's first line.
        Dim shown = ChildOutput(Sub() main.hlpChangelog.PerformClick())
        Check(shown.Contains(File.ReadAllLines(Path.Combine(Folder, "changelog.txt"))(0)), "Notepad shows changelog.txt: " & shown)
        Check(main.Visible, "the program stays open")
    End Sub

    Public Sub Links_OpenInTheBuiltInBrowser_AnEmptySearchOpensNothing()
        Switchex.My.MySettings.Default.vBrowser = True
        Dim main = StartMain()
        ' OK with the box left empty must open no browser window.
        Answer(Sub(box) Click(box, "OK"))
        main.SearchToolStripMenuItem.PerformClick()
        Check(Not Browser().Visible, "an empty search opens nothing")
        Answer(Sub(box)
                   ' The first TextBox found in the input box's control tree takes the search
                   ' term.
                   AllControls(box).OfType(Of TextBox)().First().Text = "sword"
                   Click(box, "OK")
               End Sub)
        main.SearchToolStripMenuItem.PerformClick()
        Check(Browser().Visible, "a search opens frmBrowser")
        ' Closing the window first means Visible below reflects the link rather than the search.
        Browser().Close()
        main.topGS100.PerformClick()
        Check(Browser().Visible, "a link opens frmBrowser")
    End Sub

End Module
