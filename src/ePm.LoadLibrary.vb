Imports System.Xml
Partial Public Class ePm
    Inherits System.Windows.Forms.Form

    Private Sub ePm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ptable.Columns.Add("Name", Type.GetType("System.String"), "")
        ptable.Columns.Add("Time", Type.GetType("System.String"), "")
        ptable.Columns.Add("Artist", Type.GetType("System.String"), "")
        ptable.Columns.Add("Album", Type.GetType("System.String"), "")
        ptable.Columns.Add("Genre", Type.GetType("System.String"), "")
        ptable.Columns.Add("Location", Type.GetType("System.String"), "")
        Dim iPath As String = My.Computer.FileSystem.SpecialDirectories.MyMusic & "\iTunes\iTunes Music Library.xml"
        If Not System.IO.File.Exists(iPath) Then
            LinkLabel1.Visible = True
            Label2.Visible = False
            SLTextBox.Focus()
        Else
            ' These column names must match the lookups below, including the width and visibility
            ' settings on the grid.
            Dim iTable As New DataTable
            iTable.Columns.Add("Name", Type.GetType("System.String"), "")
            iTable.Columns.Add("Time", Type.GetType("System.String"), "")
            iTable.Columns.Add("Artist", Type.GetType("System.String"), "")
            iTable.Columns.Add("Album", Type.GetType("System.String"), "")
            iTable.Columns.Add("Genre", Type.GetType("System.String"), "")
            iTable.Columns.Add("Location", Type.GetType("System.String"), "")
            Me.Cursor = Cursors.WaitCursor
            'Load the iTunes library file 
            Dim xmlDoc As New XmlDocument()
            ' With no resolver, the external DTD named in the file's DOCTYPE is not fetched, so
            ' loading needs no network access.
            xmlDoc.XmlResolver = Nothing
            ' A malformed file is reported, and the link lets the user load another one.
            Try
                xmlDoc.Load(iPath)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                LinkLabel1.Visible = True
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try
            'Get the list of items in the iTunes library. 'dict' elements contain song info 
            Dim xNodeList As XmlNodeList
            ' Each dict three levels under the plist root is treated as one song. Dicts nested
            ' deeper or elsewhere are not read.
            xNodeList = xmlDoc.SelectNodes("plist/dict/dict/dict")
            ' An empty node list adds no rows, and Label2 then reports the empty library.
            For j As Int32 = 0 To xNodeList.Count - 1
                'Create a new row for storing the current song's properties. 
                Dim pRow As DataRow = iTable.NewRow()
                'Create nodes for storing properties of a song. Each property instance contains information for a particular song. Song title, duration, artist and so on. 
                Dim songNameNode As XmlNode = xNodeList.Item(j).SelectSingleNode("key[.='Name']")
                Dim songTimeNode As XmlNode = xNodeList.Item(j).SelectSingleNode("key[.='Total Time']")
                Dim songArtistNode As XmlNode = xNodeList.Item(j).SelectSingleNode("key[.='Artist']")
                Dim songAlbumNode As XmlNode = xNodeList.Item(j).SelectSingleNode("key[.='Album']")
                Dim songGenreNode As XmlNode = xNodeList.Item(j).SelectSingleNode("key[.='Genre']")
                Dim songLocationNode As XmlNode = xNodeList.Item(j).SelectSingleNode("key[.='Location']")
                'Insert song name into table if the node contains it.
                If Not (songNameNode Is Nothing) Then
                    pRow("Name") = songNameNode.NextSibling.InnerText
                End If
                'Insert song duration into table if the node contains it. 
                If Not (songTimeNode Is Nothing) Then
                    pRow("Time") = songTimeNode.NextSibling.InnerText
                End If
                'Insert song artists into table if the node contains it. 
                If Not (songArtistNode Is Nothing) Then
                    pRow("Artist") = songArtistNode.NextSibling.InnerText
                End If
                'Insert song album name into table if the node contains it. 
                If Not (songAlbumNode Is Nothing) Then
                    pRow("Album") = songAlbumNode.NextSibling.InnerText
                End If
                'Insert song genre name into table if the node contains it. 
                If Not (songGenreNode Is Nothing) Then
                    pRow("Genre") = songGenreNode.NextSibling.InnerText
                End If
                'Insert song location into table if the node contains it. 
                If Not (songLocationNode Is Nothing) Then
                    pRow("Location") = songLocationNode.NextSibling.InnerText
                End If
                'Add song row into dataTable 
                iTable.Rows.Add(pRow)
            Next
            'Display playlist in the DataGridView by binding a DataTable to a DataGridView 
            LibraryDataGridView.DataSource = iTable
            ' Grid columns only exist once the DataSource is set, so these settings must come
            ' after binding.
            With LibraryDataGridView
                .Columns("Name").Width = 300
                .Columns("Genre").Width = 75
                .Columns("Time").Visible = False
                .Columns("Location").Visible = False
            End With
            ILToolStripLabel.Text = LibraryDataGridView.RowCount & " Items"
            ' Binding selects the first row by default. This leaves no row highlighted.
            Me.LibraryDataGridView.ClearSelection()
            Me.Cursor = Cursors.Default
            SLTextBox.Focus()
            Me.Show()
            ' Label2 is shown only when the file exists but yields no rows. The missing-file
            ' branch hides it.
            If LibraryDataGridView.RowCount = 0 Then Label2.Visible = True
        End If
        ' This runs on both branches, but not after a load error above.
        iTunesFileLocator.BringToFront()
    End Sub

End Class
