Imports System.IO
Imports Karma.com.galriro.www
Imports Microsoft.VisualBasic.FileIO

Module modWebServices
    Friend KeyFilePath As String = New DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData).Parent.FullName.ToString & "\KARMA_License.txt"

    Friend OldKeyFilePath As String = Application.StartupPath & "\License_Key.txt" 'this is the OLD location of the keyfile

    Friend Licensed As Boolean
    Friend LicensedTo As String
    Friend LicenseKey As Integer
    Friend oAL As New objActivateLicenseV3

    Friend Sub KeyCheckV3()

        'move file from OLD location to NEW location
        If File.Exists(OldKeyFilePath) Then
            File.Move(OldKeyFilePath, KeyFilePath)
        End If

        IsKeyFileValid()

        If Licensed = True Then
            OnlineKeyCheck()
        End If
    End Sub
    Friend Sub OnlineKeyCheck()
        Dim expirationDate As Long

        Try
            Dim wsLRMT As New WebServices
            wsLRMT.Timeout = 2000
            expirationDate = wsLRMT.KeyCheckV3(GetOAL)
        Catch ex As Exception
            'the server must be down - just return
            Exit Sub
        End Try
        If DateTime.FromBinary(expirationDate) < Now Then
            System.IO.File.Delete(KeyFilePath)
            Licensed = False
            LicensedTo = "Trial Mode"
            LicenseKey = 0
        Else
            'make sure the datekey we got jibes with the localkey created on today's date
            CreateKey(LicensedTo, LicenseKey, expirationDate)
        End If
    End Sub
    Friend Function ValidateKey(ByVal Name As String, ByVal Key As Integer) As Boolean

        'The Key & Name are stored in an external text file
        'The key is generated from the Name by comparing the ASCII code for each letter of the Name and
        'making some inane arithmetic.

        Name = Trim(Name)
        If Name = "" Or Name Is Nothing Or Key = Nothing Or Key = 0 Then Return False
        'goodbye if things are deplorable and destitute

        Dim sum As Integer
        Dim LetterCounter As Integer
        sum = 0
        For LetterCounter = 1 To Len(Name)
            sum = sum + Asc(Mid(Name, LetterCounter, 1))
        Next
        If Key = (sum * LicenseAlgorithmNumber) + 12151967 Then
            Return True
        Else
            Return False
        End If
    End Function
    Friend Function CreateKey(ByVal Name As String, ByVal Key As Integer, ByVal binDate As Long) As Boolean
        'This function is used to create a key file to store on the customer's computer
        Try
            If File.Exists(KeyFilePath) Then
                File.Delete(KeyFilePath)
            End If
            FileOpen(1, KeyFilePath, OpenMode.Output, OpenAccess.Write)
            FileClose(1)

            Dim dtmCreation As DateTime
            dtmCreation = File.GetCreationTime(KeyFilePath)

            FileOpen(1, KeyFilePath, OpenMode.Output, OpenAccess.Write)
            Write(1, Name)
            Write(1, Key)
            Write(1, dtmCreation.DayOfYear * 1967 + dtmCreation.Millisecond * 77)
            Write(1, binDate)
            Write(1, CLng(binDate / 24434607) + dtmCreation.Year + dtmCreation.DayOfYear * 1234567)
            FileClose(1)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Friend Sub VersionCheck()
        If My.Computer.Network.IsAvailable = False Then
            Exit Sub
        End If

        Dim vl As New VersionInfo
        Dim wscvl As New WebServices

        wscvl.Timeout = 2000
        Try
            vl = wscvl.VersionCheck("KARMA")
            If vl.VersionString = Application.ProductVersion Then

            Else
                Dim result As DialogResult
                result = MsgBox("There is a newer version available.  Would you like to install it?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Version Check")

                If result = DialogResult.Yes Then
                    Try
                        Dim Path As String = Application.StartupPath & "\LSDownloader.exe"
                        System.Diagnostics.Process.Start(Path, vl.DownloadURL)
                        End
                    Catch ex As Exception
                        OpenWithDesktop(vl.ProductPageURL)
                        End
                    End Try
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Friend Function GetOAL() As objActivateLicenseV3
        Dim oAL As New objActivateLicenseV3

        oAL.ComputerName = My.Computer.Name
        oAL.KeyName = LicensedTo
        oAL.OSFullName = My.Computer.Info.OSFullName
        oAL.OSPlatform = My.Computer.Info.OSPlatform
        oAL.OSVersion = My.Computer.Info.OSVersion
        oAL.ProductID = ProductID
        oAL.TotalPhysicalMemoryMB = CLng(My.Computer.Info.TotalPhysicalMemory / (1024 * 1024))

        Return oAL
    End Function

    Friend Function IsKeyFileValid() As Boolean
        Dim NameRead As String = ""
        Dim KeyRead As String = ""
        Dim Created As Long
        Dim ExpirationDate As Long, BinDate As Long
        Dim dtmCreation As New DateTime
        Dim KeyNumRead As Integer

        Try

            If File.Exists(KeyFilePath) Then

                FileOpen(1, KeyFilePath, OpenMode.Input, OpenAccess.Default)

                'read the stuff back from the key file
                Input(1, NameRead)
                Input(1, KeyRead)
                Input(1, Created)
                Input(1, ExpirationDate)
                Input(1, BinDate)
                FileClose(1)



                KeyNumRead = Val(KeyRead)

                dtmCreation = File.GetCreationTime(KeyFilePath)

                'verify the legitimacy of the file
                'If environment just changed or the key file has expired .. kill the file and goodbye
                If Created <> dtmCreation.DayOfYear * 1967 + dtmCreation.Millisecond * 77 Or _
                    BinDate <> CLng(ExpirationDate / 24434607) + dtmCreation.Year + dtmCreation.DayOfYear * 1234567 Or _
                    DateTime.FromBinary(ExpirationDate) < Now Then

                    NameRead = "None"
                    KeyNumRead = 0
                    File.Delete(KeyFilePath)
                End If

            Else
                'the file doesn't exists
                NameRead = "None"
                KeyNumRead = 0
            End If

        Catch ex As Exception            'This code executes when an error occurs
            NameRead = "None"
            KeyNumRead = 0
        End Try
        NameRead = Trim(NameRead)
        If ValidateKey(NameRead, KeyNumRead) Then
            Licensed = True
            LicensedTo = NameRead
            LicenseKey = KeyNumRead
        Else
            Licensed = False
            LicensedTo = "Trial Mode"
            LicenseKey = 0
        End If


        Return Licensed
    End Function
End Module
