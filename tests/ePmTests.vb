<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job of the main window, each on the real forms with their wired handlers.
''' </summary>
Public Class ePmTests
    Implements IDisposable

    ''' <summary>
    ''' The four track names in the order the library grid is expected to list them, compared whole
    ''' by the start test and the loader test.
    ''' </summary>
    Private Shared ReadOnly AllTracks As String() = {"Crazy Night", "Café Blue", "Road Home", "Quiet Song"}

    ''' <summary>
    ''' Each row holds a radio button name, the search text and the names expected in the search
    ''' grid. "CAFE" under AllRadio finds two tracks, but under SRadio "cafe" finds one, so the
    ''' all-fields search also matches Road Home outside its name, which the ALRadio case shows is
    ''' its album. "beyonce" finding Crazy Night expects accents to be ignored.
    ''' </summary>
    Public Shared ReadOnly Property FieldSearches As New TheoryData(Of String, String, String()) From {
        {"AllRadio", "CAFE", New String() {"Café Blue", "Road Home"}},
        {"SRadio", "cafe", New String() {"Café Blue"}},
        {"ARRadio", "beyonce", New String() {"Crazy Night"}},
        {"ALRadio", "Cafe", New String() {"Road Home"}},
        {"GRadio", "JAZZ", New String() {"Café Blue"}}}

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards. Disposing every open
    ''' form here makes the next test's access through Forms build fresh default instances.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Raising KeyDown through the protected method runs the form's wired key handler as a real
    ''' Enter press would, with no need for focus or a visible window.
    ''' </summary>
    Private Shared Sub SearchWithEnter(f As Global.ePm.ePm, text As String)
        f.SLTextBox.Text = text
        Raise(f.SLTextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    <Fact>
    Sub Start_MainWindowShowsTheLibraryFromTheMusicFolder()
        ' This test goes through the application's Main, so the startup form is built and ePm_Load
        ' runs as at launch.
        PutLibrary(Library)
        ' Main blocks in its message loop, so the values are only captured inside the timer
        ' callback and asserted after Main returns.
        Dim rows As String() = Nothing, count As String = Nothing, link As Boolean
        Later(Sub()
                  rows = Names(Forms.ePm.LibraryDataGridView)
                  count = Forms.ePm.ILToolStripLabel.Text
                  link = Forms.ePm.LinkLabel1.Visible
                  ' OpenForms(0) is the main window; closing it ends the loop and lets Main
                  ' return.
                  Application.OpenForms(0).Close()
              End Sub)
        Global.ePm.My.MyApplication.Main({})
        Assert.Equal(AllTracks, rows)
        Assert.Equal("4 Items", count)
        Assert.False(link)
    End Sub

    ''' <summary>
    ''' Three starts in a row, each on a new default instance because the one before was disposed:
    ''' no file, a Tracks dictionary with no entries, and truncated XML.
    ''' </summary>
    <Fact>
    Sub Start_WithoutLibraryOrWithAMalformedOneShowsTheLinkAndWithAnEmptyOneTheNotice()
        Dim f = StartWith(Nothing)
        Assert.True(f.LinkLabel1.Visible)
        Assert.False(f.Label2.Visible)
        f.Dispose()
        f = StartWith("<plist version=""1.0""><dict><key>Tracks</key><dict></dict></dict></plist>")
        Assert.False(f.LinkLabel1.Visible)
        Assert.True(f.Label2.Visible)
        Assert.Equal("0 Items", f.ILToolStripLabel.Text)
        f.Dispose()
        ' The truncated library is expected to raise a message box during ePm_Load. The close is
        ' armed before Show, so the box's modal loop fires the timer and StartWith can return.
        CloseMessageLater()
        f = StartWith("<plist><dict>")
        Assert.True(f.LinkLabel1.Visible)
        ' After the failed load the cursor is expected back at the default.
        Assert.Equal(Cursors.Default, f.Cursor)
    End Sub

    <Fact>
    Sub Loader_LinkOpensItOkReportsABadPathThenFillsTheLibrary()
        Dim f = StartWith(Nothing)
        ' Clicking the link is expected to show the iTunesFileLocator default instance.
        Raise(f.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0)))
        Dim loader = Forms.iTunesFileLocator
        Assert.True(loader.Visible)
        ' OK with the loader's first text is expected to fail with a message box, leaving the
        ' loader open and the main window's link still shown.
        CloseMessageLater()
        loader.OKButton.PerformClick()
        Assert.True(loader.Visible)
        Assert.True(f.LinkLabel1.Visible)
        Assert.Equal(Cursors.Default, loader.Cursor)
        ' Pointing at the real Library.xml beside the tests, OK is expected to fill the main grid
        ' and dispose the loader.
        loader.TextBox1.Text = LibraryFile
        loader.OKButton.PerformClick()
        Assert.Equal(AllTracks, Names(f.LibraryDataGridView))
        Assert.Equal("4 Items", f.ILToolStripLabel.Text)
        Assert.False(f.LinkLabel1.Visible)
        Assert.True(loader.IsDisposed)
    End Sub

    <Theory, MemberData(NameOf(FieldSearches))>
    Sub Search_EnterMatchesTheCheckedFieldIgnoringCaseAndAccents(radio As String, text As String, expected As String())
        Dim f = StartWith(Library)
        ' The radio button comes from theory data by name, so Member finds it and Checked is set
        ' through late binding.
        Member(f, radio).Checked = True
        SearchWithEnter(f, text)
        Assert.Equal(expected, Names(f.iPDataGrid))
        ' The count label always reads "<n> Items", even for one result.
        Assert.Equal(expected.Length & " Items", f.SToolStripLabel.Text)
        Assert.True(f.AddTPToolStripButton.Enabled)
    End Sub

    <Theory, MemberData(NameOf(FieldSearches))>
    Sub Search_GoMatchesTheCheckedFieldIgnoringCaseAndAccents(radio As String, text As String, expected As String())
        Dim f = StartWith(Library)
        Member(f, radio).Checked = True
        f.SLTextBox.Text = text
        f.GoButton.PerformClick()
        Assert.Equal(expected, Names(f.iPDataGrid))
        Assert.Equal(expected.Length & " Items", f.SToolStripLabel.Text)
    End Sub

    <Fact>
    Sub Search_NoMatchShowsTheNoticeAndAnEmptyBoxKeepsTheResults()
        Dim f = StartWith(Library)
        SearchWithEnter(f, "beyonce")
        ' An empty search is expected to keep the "beyonce" result rather than clear the grid or
        ' show the notice.
        SearchWithEnter(f, "")
        Assert.Equal({"Crazy Night"}, Names(f.iPDataGrid))
        Assert.False(f.NoResultsLabel.Visible)
        SearchWithEnter(f, "nothing like this")
        Assert.Empty(Names(f.iPDataGrid))
        Assert.Equal("0 Items", f.SToolStripLabel.Text)
        Assert.True(f.NoResultsLabel.Visible)
        Assert.False(f.AddTPToolStripButton.Enabled)
        Assert.False(f.ClearSearchToolStripMenuItem.Enabled)
    End Sub

    ''' <summary>
    ''' Each row names the source grid, the way of adding (a button or menu item found by name, or a
    ''' raised double-click) and the track expected in the playlist. After "cafe", row 1 of the
    ''' search grid is Road Home and row 1 of the library grid is Café Blue.
    ''' </summary>
    <Theory>
    <InlineData("iPDataGrid", "AddTPToolStripButton", "Road Home")>
    <InlineData("iPDataGrid", "SRAdd2NPToolStripMenuItem", "Road Home")>
    <InlineData("iPDataGrid", "double-click", "Road Home")>
    <InlineData("LibraryDataGridView", "iLAdd2PToolStripButton", "Café Blue")>
    <InlineData("LibraryDataGridView", "iLAdd2NPToolStripMenuItem", "Café Blue")>
    <InlineData("LibraryDataGridView", "double-click", "Café Blue")>
    Sub Add_SelectedRowGoesToThePlaylist(grid As String, how As String, expected As String)
        Dim f = StartWith(Library)
        SearchWithEnter(f, "cafe")
        Dim source As DataGridView = Member(f, grid)
        source.Rows(1).Selected = True
        ' Export stays disabled while the playlist is empty.
        Assert.False(f.EToolStripButton.Enabled)
        If how = "double-click" Then
            ' The cell arguments (column 0, row 1) point at the selected row.
            Raise(source, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 1))
        Else
            Member(f, how).PerformClick()
        End If
        Assert.Equal({expected}, Names(f.NPDataGridView))
        ' The hidden Location value must be copied along with the name.
        Assert.Equal(source.Rows(1).Cells("Location").Value, f.NPDataGridView.Rows(0).Cells("Location").Value)
        Assert.Equal("1 Items", f.NPToolStripLabel.Text)
        Assert.True(f.EToolStripButton.Enabled)
        Assert.True(f.NPRFPToolStripButton.Enabled)
        Assert.True(f.ClearPlaylistToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Sub Remove_ButtonAndDoubleClickTakeTheSelectedRowOff()
        Dim f = StartWith(Library)
        ' All four tracks go in. The button then removes row 0, Crazy Night, and a double-click
        ' removes row 1, Road Home.
        f.LibraryDataGridView.SelectAll()
        f.iLAdd2PToolStripButton.PerformClick()
        f.NPDataGridView.Rows(0).Selected = True
        f.NPRFPToolStripButton.PerformClick()
        Assert.Equal({"Café Blue", "Road Home", "Quiet Song"}, Names(f.NPDataGridView))
        f.NPDataGridView.Rows(1).Selected = True
        Raise(f.NPDataGridView, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 1))
        Assert.Equal({"Café Blue", "Quiet Song"}, Names(f.NPDataGridView))
        Assert.Equal("2 Items", f.NPToolStripLabel.Text)
    End Sub

    <Fact>
    Sub Export_WritesTheTabSeparatedPlaylistToTheChosenFile()
        Dim f = StartWith(Library)
        ' Rows 0 and 3 are Crazy Night and Quiet Song, the two lines expected in the file.
        f.LibraryDataGridView.Rows(0).Selected = True
        f.LibraryDataGridView.Rows(3).Selected = True
        f.iLAdd2PToolStripButton.PerformClick()
        ' A unique name inside the temporary HOME folder that PutLibrary asserts on.
        Dim target = Path.Combine(Path.GetDirectoryName(LibraryPath), Guid.NewGuid().ToString() & ".txt")
        ' The last open form is taken as the save dialog. Its name box is found by the preset text
        ' "My Playlist", replaced with the target, and Save is clicked.
        Later(Sub()
                  Dim dialog = Application.OpenForms(Application.OpenForms.Count - 1)
                  dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "My Playlist").Text = target
                  dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
              End Sub)
        f.EToolStripButton.PerformClick()
        ' A header line, then one tab-separated line per playlist row, each ended by CRLF. An
        ' empty genre still leaves its field between tabs.
        Assert.Equal("Name" & vbTab & "Time" & vbTab & "Artist" & vbTab & "Album" & vbTab & "Genre" & vbTab & "Location" & vbCrLf &
                     "Crazy Night" & vbTab & "236000" & vbTab & "Beyoncé" & vbTab & "Summer" & vbTab & "Pop" & vbTab & "file://localhost/music/crazy.mp3" & vbCrLf &
                     "Quiet Song" & vbTab & "120000" & vbTab & "Tom Lee" & vbTab & "Demo" & vbTab & "" & vbTab & "file://localhost/music/quiet.mp3" & vbCrLf,
                     File.ReadAllText(target))
    End Sub

    <Fact>
    Sub Clear_SearchButtonEditMenuAndClearPlaylist()
        Dim f = StartWith(Library)
        SearchWithEnter(f, "cafe")
        ' The toolbar Clear is expected to empty both the results and the text box, then disable
        ' itself.
        f.ClearToolStripButton.PerformClick()
        Assert.Empty(Names(f.iPDataGrid))
        Assert.Equal("", f.SLTextBox.Text)
        Assert.False(f.ClearToolStripButton.Enabled)
        SearchWithEnter(f, "cafe")
        f.ClearSearchToolStripMenuItem.PerformClick()
        Assert.Empty(Names(f.iPDataGrid))
        Assert.Equal("0 Items", f.SToolStripLabel.Text)
        f.LibraryDataGridView.Rows(0).Selected = True
        f.iLAdd2PToolStripButton.PerformClick()
        ' Clearing the playlist is expected to reset its count and disable Export.
        f.ClearPlaylistToolStripMenuItem.PerformClick()
        Assert.Empty(Names(f.NPDataGridView))
        Assert.Equal("0 Items", f.NPToolStripLabel.Text)
        Assert.False(f.EToolStripButton.Enabled)
    End Sub

    <Fact>
    Sub HelpAndAboutOpenAndClose_ExitClosesTheMainWindowAndTheAboutBox()
        Dim f = StartWith(Library)
        f.HowDoIToolStripMenuItem.PerformClick()
        Dim help = Forms.Help
        Assert.True(help.Visible)
        help.CloseButton.PerformClick()
        ' Closing Help and About by their buttons is expected to dispose them, not merely hide
        ' them.
        Assert.True(help.IsDisposed)
        f.AboutToolStripMenuItem.PerformClick()
        Dim about = Forms.AboutBoxEPM
        Assert.True(about.Visible)
        about.OKButton.PerformClick()
        Assert.True(about.IsDisposed)
        f.AboutToolStripMenuItem.PerformClick()
        ' This is read again because the earlier About instance was disposed, so the default
        ' instance is a new one.
        about = Forms.AboutBoxEPM
        ' Exit is expected to dispose the main window and, with it, the About box that is still
        ' open.
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.True(about.IsDisposed)
    End Sub

End Class
