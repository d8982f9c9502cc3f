' Stand-in for Xceed Zip for .NET (namespaces Xceed.Zip and Xceed.FileSystem): the members Karma
' calls, handing the work on to the framework's System.IO.Compression.
Imports System.IO
Imports System.IO.Compression

Namespace Xceed.FileSystem

    ''' <summary>A file on disk, named by its full path.</summary>
    Public Class DiskFile
        Public ReadOnly Property FullName() As String

        Public Sub New(ByVal fullName As String)
            Me.FullName = fullName
        End Sub
    End Class

    ''' <summary>An entry of a zip archive; setting Name renames it inside the archive.</summary>
    Public Class FileSystemItem
        Private ReadOnly archivePath As String
        Private fullName As String

        Friend Sub New(ByVal archivePath As String, ByVal fullName As String)
            Me.archivePath = archivePath
            Me.fullName = fullName
        End Sub

        Public ReadOnly Property Attributes() As FileAttributes
            Get
                Return If(fullName.EndsWith("/"), FileAttributes.Directory, FileAttributes.Normal)
            End Get
        End Property

        Public Property Name() As String
            Get
                Return IO.Path.GetFileName(fullName.TrimEnd("/"c))
            End Get
            Set(ByVal value As String)
                Dim folder As String = fullName.Substring(0, fullName.TrimEnd("/"c).Length - Name.Length)
                Dim newName As String = folder & value
                Using zip As ZipArchive = ZipFile.Open(archivePath, ZipArchiveMode.Update)
                    Dim oldEntry As ZipArchiveEntry = zip.GetEntry(fullName)
                    Dim newEntry As ZipArchiveEntry = zip.CreateEntry(newName)
                    Using source As Stream = oldEntry.Open(), target As Stream = newEntry.Open()
                        source.CopyTo(target)
                    End Using
                    oldEntry.Delete()
                End Using
                fullName = newName
            End Set
        End Property
    End Class

End Namespace

Namespace Xceed.Zip

    Public NotInheritable Class Licenser
        Private Sub New()
        End Sub

        Public Shared Property LicenseKey() As String
    End Class

    Public Class ZipArchive
        Private ReadOnly path As String

        Public Sub New(ByVal file As FileSystem.DiskFile)
            path = file.FullName
        End Sub

        ''' <summary>The archive's entries; with recursive False, only those at its top level.</summary>
        Public Function GetItems(ByVal recursive As Boolean) As FileSystem.FileSystemItem()
            Using zip As Compression.ZipArchive = ZipFile.OpenRead(path)
                Return zip.Entries.Where(Function(e) recursive OrElse Not e.FullName.TrimEnd("/"c).Contains("/")) _
                    .Select(Function(e) New FileSystem.FileSystemItem(path, e.FullName)).ToArray()
            End Using
        End Function
    End Class

    Public NotInheritable Class QuickZip
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Extracts the entries whose names fit one of the wildcards into the folder: replacing
        ''' files that are there when asked, looking into the archive's folders when recursive, and
        ''' keeping the archive's folder structure only when preservePaths is set.
        ''' </summary>
        Public Shared Sub Unzip(ByVal zipFileName As String, ByVal destFolder As String, ByVal replaceExisting As Boolean, ByVal recursive As Boolean, ByVal preservePaths As Boolean, ByVal ParamArray filesToUnzip As String())
            Directory.CreateDirectory(destFolder)
            Using zip As Compression.ZipArchive = ZipFile.OpenRead(zipFileName)
                For Each entry As ZipArchiveEntry In zip.Entries
                    If entry.Name = "" Then Continue For
                    If Not recursive AndAlso entry.FullName.Contains("/") Then Continue For
                    If Not filesToUnzip.Any(Function(pattern) entry.Name.ToLowerInvariant() Like pattern.ToLowerInvariant()) Then Continue For
                    Dim target As String = Path.Combine(destFolder, If(preservePaths, entry.FullName.Replace("/"c, Path.DirectorySeparatorChar), entry.Name))
                    If File.Exists(target) AndAlso Not replaceExisting Then Continue For
                    Directory.CreateDirectory(Path.GetDirectoryName(target))
                    entry.ExtractToFile(target, True)
                Next
            End Using
        End Sub

        ''' <summary>Adds the files to the archive, flat unless preservePaths is set.</summary>
        Public Shared Sub Zip(ByVal zipFileName As String, ByVal replaceExisting As Boolean, ByVal recursive As Boolean, ByVal preservePaths As Boolean, ByVal ParamArray filesToZip As String())
            Using zip As Compression.ZipArchive = ZipFile.Open(zipFileName, ZipArchiveMode.Update)
                For Each name As String In filesToZip
                    Dim entryName As String = If(preservePaths, name.TrimStart("/"c).Replace(Path.DirectorySeparatorChar, "/"c), Path.GetFileName(name))
                    Dim existing As ZipArchiveEntry = zip.GetEntry(entryName)
                    If existing IsNot Nothing Then
                        If Not replaceExisting Then Continue For
                        existing.Delete()
                    End If
                    zip.CreateEntryFromFile(name, entryName)
                Next
            End Using
        End Sub
    End Class

End Namespace
