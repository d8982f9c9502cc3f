Imports Xunit
Imports Karma

''' <summary>The grid rules Karma's jobs rest on, through its own code on the started main window.</summary>
<Collection("Karma")>
Public Class GridTests

    Private ReadOnly karmaProgram As KarmaProgram

    Public Sub New(ByVal karmaProgram As KarmaProgram)
        Me.karmaProgram = karmaProgram
    End Sub

    <Fact>
    Public Sub ReCalcPlayListPlacesNumbersTheRowsInTheirShownOrder()
        Dim main As frmMain = karmaProgram.Main
        ds_Show.dtPlayList.Clear()
        Try
            ' Fractional places, as inserting songs leaves them; each renumbered row would move
            ' ahead of the rest if the grid re-sorted while the loop runs.
            For Each entry In {New With {.Place = 0.6, .Title = "C"}, New With {.Place = 0.2, .Title = "A"}, New With {.Place = 0.4, .Title = "B"}}
                ds_Show.dtPlayList.AdddtPlayListRow(entry.Place, "", "/songs/" & entry.Title & ".mp3", entry.Title, "", "", 60, "01:00", False, 0, 0, 0, 0)
            Next
            main.ReCalcPlayListPlaces()
            Assert.Equal({"A", "B", "C"}, Enumerable.Range(0, 3).Select(Function(i) CStr(main.ugPlaylist.Rows(i).Cells("Title").Value)))
            Assert.Equal({1.0, 2.0, 3.0}, Enumerable.Range(0, 3).Select(Function(i) CDbl(main.ugPlaylist.Rows(i).Cells("Place").Value)))
        Finally
            ds_Show.dtPlayList.Clear()
        End Try
    End Sub

End Class
