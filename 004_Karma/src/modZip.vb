Imports Xceed.FileSystem
Imports Xceed.Zip
Imports System.IO

Module modZip
    ''' <summary>
    ''' Reports whether any file entry ends in ".cdg", ignoring case. A missing or unreadable
    ''' archive gives False instead of an exception.
    ''' </summary>
    Public Function ZipContainsCDG(ByVal ZipFilePath As String) As Boolean
        Try
            Dim zarc As New ZipArchive(New DiskFile(ZipFilePath))
            Dim aitems As FileSystemItem() = zarc.GetItems(True)

            For Each itm As FileSystemItem In aitems
                If itm.Attributes <> FileAttributes.Directory Then
                    ' Takes the last four characters, since Mid is 1-based. For example,
                    ' "SONG.CDG" has length 8, so Mid starts at 5 and gives ".CDG". Math.Max keeps
                    ' the start at 1 for names shorter than four characters.
                    If LCase(Mid(itm.Name, Math.Max(1, itm.Name.Length - 3))) = ".cdg" Then
                        Return True
                    End If
                End If


            Next

            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns False as soon as two files share the same four-character suffix, and also on any
    ''' error. Otherwise it returns True.
    ''' </summary>
    Public Function ZipContainsUniqueExtensions(ByVal ZipFilePath As String) As Boolean
        Dim Extension As String

        ' Seen suffixes are joined into one string and searched with InStr, instead of being kept
        ' in a collection.
        Dim SeenExtensions As String

        Try
            SeenExtensions = ""
            Extension = ""
            Dim zarc As New ZipArchive(New DiskFile(ZipFilePath))
            Dim aitems As FileSystemItem() = zarc.GetItems(True)

            For Each itm As FileSystemItem In aitems
                If itm.Attributes <> FileAttributes.Directory Then
                    Extension = LCase(Mid(itm.Name, Math.Max(1, itm.Name.Length - 3)))
                    ' The search is skipped while the joined string is shorter than the suffix, as
                    ' on the first file when it is still empty.
                    If Len(SeenExtensions) >= Len(Extension) Then
                        If InStr(SeenExtensions, Extension) <> 0 Then
                            Return False
                        Else
                            SeenExtensions = SeenExtensions & Extension
                        End If
                    Else
                        SeenExtensions = SeenExtensions & Extension
                    End If
                End If
            Next

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes only top-level files and keeps the folder and its subfolders. Each file's read-only
    ''' flag is cleared before Delete. Failures are ignored, so one locked file does not stop the
    ''' others.
    ''' </summary>
    Friend Sub ClearFolderOfFiles(ByVal Folder As String)
        Dim diSource As New DirectoryInfo(Folder)

        If diSource.GetFiles.GetLength(0) > 0 Then
            'instead of deleting the whole folder and remaking it
            'we only need to delete our "temp" files in the existing folder
            '**so don't delete the folder**
            For Each fi As FileInfo In diSource.GetFiles("*.*", SearchOption.TopDirectoryOnly)
                Try
                    ' Masks out only the ReadOnly bit and keeps the other attributes.
                    SetAttr(fi.FullName, GetAttr(fi.FullName) And Not FileAttribute.ReadOnly)
                Catch ex As Exception

                End Try

                Try
                    fi.Delete()
                Catch ex As Exception

                End Try
            Next
        End If
    End Sub
    ''' <summary>
    ''' UnZipPath is emptied before the existence check, so a missing archive still leaves the
    ''' folder cleared and returns False.
    ''' </summary>
    Friend Function UnZipFile(ByVal ZipFilePath As String) As Boolean

        'First wipe out the Destination
        ClearFolderOfFiles(UnZipPath)

        Dim fi As New FileInfo(ZipFilePath)
        If Not fi.Exists Then Return False

        'now we unzip to the Destination folder
        Try

            ' Extracts every entry into UnZipPath, and any library exception becomes False.
            QuickZip.Unzip(ZipFilePath, UnZipPath, True, True, False, "*")


            Return True
        Catch ex As Exception

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Unlike UnZipFile, this does not clear the destination first.
    ''' </summary>
    Friend Function UnZipMP3GToPath(ByVal ZipFilePath As String, ByVal PathToUnzipTo As String) As Boolean
        Dim fi As New FileInfo(ZipFilePath)
        If Not fi.Exists Then Return False

        'now we unzip to the Destination folder
        Try

            ' Two passes extract only the MP3 and CDG entries.
            QuickZip.Unzip(ZipFilePath, PathToUnzipTo, True, False, False, "*.mp3")
            QuickZip.Unzip(ZipFilePath, PathToUnzipTo, True, False, False, "*.cdg")


            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Friend Function UnZipSpecificFile(ByVal ZipFileFullPath As String, ByVal FileToExtract As String, ByVal DestinationFolder As String) As Boolean
        Try

            QuickZip.Unzip(ZipFileFullPath, DestinationFolder, True, True, False, FileToExtract)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    Friend Function CreateZipFile(ByVal ZipFileFullPath As String, ByVal OverwriteExisting As Boolean, ByVal FilesToAdd() As String) As Boolean
        Try
            QuickZip.Zip(ZipFileFullPath, OverwriteExisting, False, False, FilesToAdd)
            ' Lets the window process pending messages after zipping.
            Application.DoEvents()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Friend Function RenameZipFile(ByVal FilePath As String, ByVal NewName As String) As Boolean
        'this sub will rename the Zip and renamethe contents of the contained files
        Dim fi As New FileInfo(FilePath)

        Dim NewPath As String

        ' The new path stays in the same folder with a lowercased extension. For example,
        ' "C:\k\Old.ZIP" renamed to "New" becomes "C:\k\New.zip".
        NewPath = fi.DirectoryName & "\" & NewName & LCase(fi.Extension)

        Try

            If FilePath <> NewPath Then
                ' A rename that changes only letter case goes through a temporary name ending in
                ' "!", since both names point to the same file.
                If String.Compare(FilePath, NewPath, True) = 0 Then
                    Rename(FilePath, NewPath & "!")
                    Rename(NewPath & "!", NewPath)
                Else
                    Rename(FilePath, NewPath)
                End If
            End If

            ' Entries are renamed even when the archive's own name was already correct.
            Return RenameZipFileContents(NewPath, NewName)

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Gives every file entry the new base name and keeps its lowercased extension. Any error gives
    ''' False.
    ''' </summary>
    Friend Function RenameZipFileContents(ByVal FilePath As String, ByVal NewName As String) As Boolean
        'this sub will rename all the files contained within a zip file
        Dim Ext As String
        Dim i As Integer
        Try

            Dim zarc As New ZipArchive(New DiskFile(FilePath))
            Dim aitems As FileSystemItem() = zarc.GetItems(True)

            For Each itm As FileSystemItem In aitems
                If itm.Attributes <> FileAttributes.Directory Then

                    ' Scans backwards for the last period. If none is found, the loop ends with i
                    ' at 0.
                    For i = itm.Name.Length To 1 Step -1
                        If Mid(itm.Name, i, 1) = "." Then
                            Exit For
                        End If
                    Next
                    'i now locates the period
                    If i > 1 Then
                        Ext = LCase(Mid(itm.Name, i))
                    Else
                        Ext = ""
                    End If

                    If itm.Name <> NewName & Ext Then

                        ' A change that is only in letter case passes through a temporary "!"
                        ' name, as RenameZipFile does.
                        If UCase(itm.Name) = UCase(NewName & Ext) Then
                            itm.Name = NewName & "!" & Ext
                            itm.Name = NewName & Ext
                        Else
                            itm.Name = NewName & Ext
                        End If

                    End If
                End If

            Next

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the full path of the first top-level MP3 in UnZipPath. When there is none, indexing
    ''' the empty array throws and the result is "".
    ''' </summary>
    Friend Function GetMP3FileInUnzipPath() As String
        Try
            Dim diSource As New DirectoryInfo(UnZipPath)
            Dim fiArr As FileInfo()
            fiArr = diSource.GetFiles("*.mp3", SearchOption.TopDirectoryOnly)
            Return fiArr(0).FullName()
        Catch ex As Exception

            Return ""
        End Try
    End Function

End Module
