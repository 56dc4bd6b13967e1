' Stands in for ComponentOne's C1Zip (C1.C1Zip.dll): C1ZipFile, its entry collection and entries,
' handing on to SharpZipLib. Entries are ZipCrypto-encrypted when a Password is set.
Namespace C1.C1Zip

    Public Class C1ZipFile
        Private mPath As String

        ''' <summary>Password for entries added or extracted from now on; Nothing or "" for none.</summary>
        Public Property Password As String

        Public ReadOnly Property Entries As C1ZipEntryCollection

        Public Sub New()
            Entries = New C1ZipEntryCollection(Me)
        End Sub

        ''' <summary>Opens an existing zip file; throws when it is missing or not a zip.</summary>
        Public Sub Open(fileName As String)
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("Zip file not found.", fileName)
            Refresh(Path.GetFullPath(fileName))
        End Sub

        ''' <summary>Creates a new empty zip file, replacing any file of that name, and opens it.</summary>
        Public Sub Create(fileName As String)
            Using zos As New ZipOutputStream(File.Create(fileName))
                zos.Finish()
            End Using
            Open(fileName)
        End Sub

        Public Sub Close()
            mPath = Nothing
            Entries.List.Clear()
        End Sub

        ''' <summary>Opens the zip for reading, with the current password.</summary>
        Friend Function OpenZip() As ZipFile
            If mPath Is Nothing Then Throw New InvalidOperationException("No zip file is open.")
            Dim zf As New ZipFile(mPath)
            If Not String.IsNullOrEmpty(Password) Then zf.Password = Password
            Return zf
        End Function

        ''' <summary>Adds a file from disk under entryName, replacing an entry of that name.</summary>
        Friend Sub AddFile(fileName As String, entryName As String)
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("File to add not found.", fileName)
            Using zf = OpenZip()
                zf.BeginUpdate()
                Dim old = zf.GetEntry(entryName)
                If old IsNot Nothing Then zf.Delete(old)
                Dim entry = zf.EntryFactory.MakeFileEntry(fileName, entryName, True)
                entry.IsCrypted = Not String.IsNullOrEmpty(Password)
                zf.Add(New FileSource(fileName), entry)
                zf.CommitUpdate()
            End Using
            Refresh(mPath)
        End Sub

        ''' <summary>Reads the entry list of the zip at fullPath and makes that zip the open one.</summary>
        Private Sub Refresh(fullPath As String)
            Dim found As New List(Of C1ZipEntry)
            Using zf As New ZipFile(fullPath)
                For Each ze As ZipEntry In zf
                    If ze.IsFile Then found.Add(New C1ZipEntry(Me, ze.Name))
                Next
            End Using
            mPath = fullPath
            Entries.List.Clear()
            Entries.List.AddRange(found)
        End Sub

        Private Class FileSource
            Implements IStaticDataSource
            Private ReadOnly mFile As String
            Public Sub New(fileName As String)
                mFile = fileName
            End Sub
            Public Function GetSource() As Stream Implements IStaticDataSource.GetSource
                Return File.OpenRead(mFile)
            End Function
        End Class
    End Class

    Public Class C1ZipEntryCollection
        Friend ReadOnly List As New List(Of C1ZipEntry)
        Private ReadOnly mOwner As C1ZipFile

        Friend Sub New(owner As C1ZipFile)
            mOwner = owner
        End Sub

        ''' <summary>The entry of that name (case-insensitive), or Nothing when there is none.</summary>
        Default Public ReadOnly Property Item(name As String) As C1ZipEntry
            Get
                Return List.Find(Function(e) String.Equals(e.FileName, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As C1ZipEntry
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Sub Add(fileName As String, entryName As String)
            mOwner.AddFile(fileName, entryName)
        End Sub
    End Class

    Public Class C1ZipEntry
        Private ReadOnly mOwner As C1ZipFile

        Public ReadOnly Property FileName As String

        Friend Sub New(owner As C1ZipFile, name As String)
            mOwner = owner
            FileName = name
        End Sub

        ''' <summary>Writes the entry's contents, decrypted with the zip's Password, to destFileName.</summary>
        Public Sub Extract(destFileName As String)
            Using zf = mOwner.OpenZip()
                Dim ze = zf.GetEntry(FileName)
                If ze Is Nothing Then Throw New FileNotFoundException("Entry not in zip.", FileName)
                Using src = zf.GetInputStream(ze), dst = File.Create(destFileName)
                    src.CopyTo(dst)
                End Using
            End Using
        End Sub
    End Class

End Namespace
