' Handles the main window's toolbar, menu and grid events for building a playlist. Selected rows
' from the search grid (iPDataGrid) or the library grid (LibraryDataGridView) are copied as six
' string fields into the shared ptable, which NPDataGridView displays. Each handler that changes
' ptable or the search grid rewrites the matching count label as "N Items". The two TextChanged
' handlers read that label text back to enable or disable the dependent commands, so the label
' text is the state that ties the handlers together. Export turns the playlist grid into
' tab-separated text, and the remaining handlers clear grids, drop selection on focus loss and
' open secondary forms.
Imports System
Imports System.Data

Partial Public Class ePm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies each selected search row into ptable; the other add handlers repeat this against
    ''' iPDataGrid or LibraryDataGridView and must stay in step with it.
    ''' </summary>
    Private Sub AddTPToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTPToolStripButton.Click
        ' The copy-and-rebind block runs once per row of the grid, not once per selected row. With
        ' three rows and one selected, ptable gains one row, but NPDataGridView is rebound and its
        ' label rewritten three times. With zero rows the loop body never runs and the label keeps
        ' its old text.
        For x = 0 To (iPDataGrid.RowCount - 1)
            If (iPDataGrid.Rows(x).Selected = True) Then
                ' ToString turns a DBNull from a bound table into an empty string. The six values
                ' must stay in ptable's column order, because Rows.Add fills columns by position.
                Dim strName As String = iPDataGrid.Rows(x).Cells("Name").Value.ToString
                Dim strTime As String = iPDataGrid.Rows(x).Cells("Time").Value.ToString
                Dim strArtist As String = iPDataGrid.Rows(x).Cells("Artist").Value.ToString
                Dim strAlbum As String = iPDataGrid.Rows(x).Cells("Album").Value.ToString
                Dim strGenre As String = iPDataGrid.Rows(x).Cells("Genre").Value.ToString
                Dim strLocation As String = iPDataGrid.Rows(x).Cells("Location").Value.ToString
                ptable.Rows.Add(strName, strTime, strArtist, strAlbum, strGenre, strLocation)
            End If
            ' Re-applying the width and hidden columns after binding keeps Time and Location out
            ' of view. Both values are still stored in ptable and written by the export.
            NPDataGridView.DataSource = ptable
            With NPDataGridView
                .Columns("Name").Width = 300
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With
            ' Setting this text fires NPToolStripLabel_TextChanged, which is what enables the
            ' remove, export and clear-playlist commands.
            NPToolStripLabel.Text = NPDataGridView.RowCount & " Items"
            NPDataGridView.ClearSelection()
        Next
    End Sub

    Private Sub EToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EToolStripButton.Click
        ' Assigning rather than appending resets the text box, so each export starts from the
        ' header line alone.
        RichTextBox.Text = "Name" & vbTab & "Time" & vbTab & "Artist" & vbTab & "Album" & vbTab & "Genre" & vbTab & "Location" & vbCrLf
        For Each drv In NPDataGridView.Rows
            ' Only hidden rows are skipped. Hidden columns such as Time and Location are still
            ' read from the cells, so every export line carries all six fields.
            If drv.Visible = False Then

            Else
                With RichTextBox
                    ' Each row is appended by reassigning the whole Text, so the work grows with
                    ' the size of the playlist.
                    .Text = RichTextBox.Text & drv.Cells("Name").Value.ToString _
                    & vbTab & drv.Cells("Time").Value.ToString _
                    & vbTab & drv.Cells("Artist").Value.ToString _
                    & vbTab & drv.Cells("Album").Value.ToString _
                    & vbTab & drv.Cells("Genre").Value.ToString _
                    & vbTab & drv.Cells("Location").Value.ToString _
                    & vbCrLf
                End With
            End If
        Next
        Dim sf As New SaveFileDialog
        sf.Title = "Export Playlist"
        sf.FileName = "My Playlist"
        sf.Filter = "TXT Files|*.txt"

        ' The text is built before the dialog opens, so cancelling leaves the export text in
        ' RichTextBox without writing a file.
        If sf.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' False means an existing file with the chosen name is overwritten, not appended to.
            ' Encoding.UTF8 also writes a byte-order mark at the start of the file.
            Using sout As New IO.StreamWriter(sf.FileName, False, System.Text.Encoding.UTF8)
                sout.Write(RichTextBox.Text)
                sout.Close()
            End Using
        End If


    End Sub

    Private Sub ClearToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripButton.Click
        ' Clear is called late-bound on whatever object is the DataSource, so the search grid must
        ' already be bound to an object with a Clear method. If nothing is bound, the call throws.
        iPDataGrid.DataSource.clear()
        SLTextBox.Clear()
        ' After clearing, RowCount is 0, so the label reads "0 Items" and
        ' SToolStripLabel_TextChanged disables the add and clear commands.
        SToolStripLabel.Text = iPDataGrid.RowCount & " Items"
    End Sub

    Private Sub NPToolStripLabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NPToolStripLabel.TextChanged
        ' The check is an exact string match, so every writer of this label must use the RowCount
        ' & " Items" form. For example, "0 Items" disables the three commands and "4 Items"
        ' enables them.
        If NPToolStripLabel.Text <> "0 Items" Then
            NPRFPToolStripButton.Enabled = True
            EToolStripButton.Enabled = True
            ClearPlaylistToolStripMenuItem.Enabled = True
        Else
            NPRFPToolStripButton.Enabled = False
            EToolStripButton.Enabled = False
            ClearPlaylistToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub SToolStripLabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SToolStripLabel.TextChanged
        ' The same exact-text rule as the playlist label applies here, gating the add-to-playlist
        ' button and both clear-search commands.
        If SToolStripLabel.Text <> "0 Items" Then
            AddTPToolStripButton.Enabled = True
            ClearToolStripButton.Enabled = True
            ClearSearchToolStripMenuItem.Enabled = True
        Else
            AddTPToolStripButton.Enabled = False
            ClearToolStripButton.Enabled = False
            ClearSearchToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub LibraryDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LibraryDataGridView.CellDoubleClick
        ' Double-clicking adds all currently selected library rows, not just the clicked one,
        ' using the same per-row loop as the add buttons.
        For x = 0 To (LibraryDataGridView.RowCount - 1)

            If (LibraryDataGridView.Rows(x).Selected = True) Then
                Dim strName As String = LibraryDataGridView.Rows(x).Cells("Name").Value.ToString
                Dim strTime As String = LibraryDataGridView.Rows(x).Cells("Time").Value.ToString
                Dim strArtist As String = LibraryDataGridView.Rows(x).Cells("Artist").Value.ToString
                Dim strAlbum As String = LibraryDataGridView.Rows(x).Cells("Album").Value.ToString
                Dim strGenre As String = LibraryDataGridView.Rows(x).Cells("Genre").Value.ToString
                Dim strLocation As String = LibraryDataGridView.Rows(x).Cells("Location").Value.ToString
                ptable.Rows.Add(strName, strTime, strArtist, strAlbum, strGenre, strLocation)
            End If
            NPDataGridView.DataSource = ptable
            With NPDataGridView
                .Columns("Name").Width = 300
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With
            NPToolStripLabel.Text = NPDataGridView.RowCount & " Items"
            NPDataGridView.ClearSelection()
        Next
    End Sub

    Private Sub LibraryDataGridView_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LibraryDataGridView.LostFocus
        ' Dropping the selection when the grid loses focus means later selected-row scans only see
        ' rows picked since the grid last had focus.
        LibraryDataGridView.ClearSelection()
    End Sub

    Private Sub NPDataGridView_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NPDataGridView.LostFocus
        NPDataGridView.ClearSelection()
    End Sub

    Private Sub iPDataGrid_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles iPDataGrid.LostFocus
        iPDataGrid.ClearSelection()
    End Sub

    Private Sub ClearPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearPlaylistToolStripMenuItem.Click
        ' After any add or remove, the bound table is ptable itself, so this empties the playlist
        ' data, not just the view.
        NPDataGridView.DataSource.clear()
        NPToolStripLabel.Text = NPDataGridView.RowCount & " Items"
    End Sub

    Private Sub ClearSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSearchToolStripMenuItem.Click
        iPDataGrid.DataSource.clear()
        SLTextBox.Clear()
        SToolStripLabel.Text = iPDataGrid.RowCount & " Items"
        ' Unlike the toolbar clear, this menu path also returns focus to the search box.
        SLTextBox.Focus()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing raises ePm_FormClosed, which also closes the about box if it is showing.
        Me.Close()
    End Sub

    Private Sub iLAdd2PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iLAdd2PToolStripButton.Click
        For x = 0 To (LibraryDataGridView.RowCount - 1)

            If (LibraryDataGridView.Rows(x).Selected = True) Then
                Dim strName As String = LibraryDataGridView.Rows(x).Cells("Name").Value.ToString
                Dim strTime As String = LibraryDataGridView.Rows(x).Cells("Time").Value.ToString
                Dim strArtist As String = LibraryDataGridView.Rows(x).Cells("Artist").Value.ToString
                Dim strAlbum As String = LibraryDataGridView.Rows(x).Cells("Album").Value.ToString
                Dim strGenre As String = LibraryDataGridView.Rows(x).Cells("Genre").Value.ToString
                Dim strLocation As String = LibraryDataGridView.Rows(x).Cells("Location").Value.ToString
                ptable.Rows.Add(strName, strTime, strArtist, strAlbum, strGenre, strLocation)
            End If
            NPDataGridView.DataSource = ptable
            With NPDataGridView
                .Columns("Name").Width = 300
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With
            NPToolStripLabel.Text = NPDataGridView.RowCount & " Items"
            NPDataGridView.ClearSelection()
        Next
    End Sub

    Private Sub ePm_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' This runs on every layout pass, such as a resize, so focus is pulled back to the search
        ' box each time the form lays itself out.
        SLTextBox.Focus()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        ' AboutBoxEPM is the form's default instance, so repeated clicks show and raise the same
        ' window instead of opening new ones.
        AboutBoxEPM.Show()
        AboutBoxEPM.BringToFront()

    End Sub

    Private Sub NPRFPToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NPRFPToolStripButton.Click
        ' DataBoundItem is used late-bound. For rows bound to ptable it is a DataRowView, and
        ' Delete takes the row out of ptable, which the grid and the export read.
        For Each row As System.Windows.Forms.DataGridViewRow In NPDataGridView.SelectedRows
            row.DataBoundItem.Delete()
        Next
        ' This repeats the add handlers' rebind sequence, so the count label reflects the rows
        ' left after deletion. Through the label, so do the enabled commands.
        NPDataGridView.DataSource = ptable
        With NPDataGridView
            .Columns("Name").Width = 300
            .Columns("Time").Visible = False
            .Columns("Location").Visible = False
        End With
        NPToolStripLabel.Text = NPDataGridView.RowCount & " Items"
        NPDataGridView.ClearSelection()

    End Sub

    Private Sub iLAdd2NPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iLAdd2NPToolStripMenuItem.Click
        ' This is the menu counterpart of iLAdd2PToolStripButton_Click; both must copy the same
        ' six cells in the same order.
        For x = 0 To (LibraryDataGridView.RowCount - 1)
            If (LibraryDataGridView.Rows(x).Selected = True) Then
                Dim strName As String = LibraryDataGridView.Rows(x).Cells("Name").Value.ToString
                Dim strTime As String = LibraryDataGridView.Rows(x).Cells("Time").Value.ToString
                Dim strArtist As String = LibraryDataGridView.Rows(x).Cells("Artist").Value.ToString
                Dim strAlbum As String = LibraryDataGridView.Rows(x).Cells("Album").Value.ToString
                Dim strGenre As String = LibraryDataGridView.Rows(x).Cells("Genre").Value.ToString
                Dim strLocation As String = LibraryDataGridView.Rows(x).Cells("Location").Value.ToString
                ptable.Rows.Add(strName, strTime, strArtist, strAlbum, strGenre, strLocation)

            End If
            NPDataGridView.DataSource = ptable
            With NPDataGridView
                .Columns("Name").Width = 300
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With
            NPToolStripLabel.Text = NPDataGridView.RowCount & " Items"
            NPDataGridView.ClearSelection()
        Next
    End Sub

    Private Sub SRAdd2NPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SRAdd2NPToolStripMenuItem.Click
        ' This is the menu counterpart of AddTPToolStripButton_Click; the copied fields and grid
        ' restyling must match it.
        For x = 0 To (iPDataGrid.RowCount - 1)

            If (iPDataGrid.Rows(x).Selected = True) Then
                Dim strName As String = iPDataGrid.Rows(x).Cells("Name").Value.ToString
                Dim strTime As String = iPDataGrid.Rows(x).Cells("Time").Value.ToString
                Dim strArtist As String = iPDataGrid.Rows(x).Cells("Artist").Value.ToString
                Dim strAlbum As String = iPDataGrid.Rows(x).Cells("Album").Value.ToString
                Dim strGenre As String = iPDataGrid.Rows(x).Cells("Genre").Value.ToString
                Dim strLocation As String = iPDataGrid.Rows(x).Cells("Location").Value.ToString
                ptable.Rows.Add(strName, strTime, strArtist, strAlbum, strGenre, strLocation)

            End If
            NPDataGridView.DataSource = ptable
            With NPDataGridView
                .Columns("Name").Width = 300
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With
            NPToolStripLabel.Text = NPDataGridView.RowCount & " Items"
            NPDataGridView.ClearSelection()
        Next
    End Sub

    Private Sub iPDataGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles iPDataGrid.CellDoubleClick
        ' Double-clicking adds all selected search rows, with the same per-row rebind as the other
        ' add handlers.
        For x = 0 To (iPDataGrid.RowCount - 1)
            If (iPDataGrid.Rows(x).Selected = True) Then
                Dim strName As String = iPDataGrid.Rows(x).Cells("Name").Value.ToString
                Dim strTime As String = iPDataGrid.Rows(x).Cells("Time").Value.ToString
                Dim strArtist As String = iPDataGrid.Rows(x).Cells("Artist").Value.ToString
                Dim strAlbum As String = iPDataGrid.Rows(x).Cells("Album").Value.ToString
                Dim strGenre As String = iPDataGrid.Rows(x).Cells("Genre").Value.ToString
                Dim strLocation As String = iPDataGrid.Rows(x).Cells("Location").Value.ToString
                ptable.Rows.Add(strName, strTime, strArtist, strAlbum, strGenre, strLocation)
            End If
            NPDataGridView.DataSource = ptable
            With NPDataGridView
                .Columns("Name").Width = 300
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With
            NPToolStripLabel.Text = NPDataGridView.RowCount & " Items"
            NPDataGridView.ClearSelection()
        Next
    End Sub

    ''' <summary>
    ''' Double-clicking a playlist cell removes every selected playlist row, doing the same work as
    ''' NPRFPToolStripButton_Click.
    ''' </summary>
    Private Sub NPDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles NPDataGridView.CellDoubleClick
        For Each row As System.Windows.Forms.DataGridViewRow In NPDataGridView.SelectedRows
            row.DataBoundItem.Delete()
        Next
        NPDataGridView.DataSource = ptable
        With NPDataGridView
            .Columns("Name").Width = 300
            .Columns("Time").Visible = False
            .Columns("Location").Visible = False
        End With
        NPToolStripLabel.Text = NPDataGridView.RowCount & " Items"
        NPDataGridView.ClearSelection()

    End Sub

    Private Sub ePm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The about box is opened with Show and no owner, so this closes it together with the main
        ' form. The Visible check skips it when it is not on screen.
        If AboutBoxEPM.Visible Then
            AboutBoxEPM.Close()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' This opens another default form instance without an owner, in the same way as the about
        ' box.
        iTunesFileLocator.Show()
    End Sub

    Private Sub HowDoIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowDoIToolStripMenuItem.Click
        Help.Show()
    End Sub

End Class
