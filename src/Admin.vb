Imports WindowsInput

Partial Public Class Admin

    Private Sub GenerateCoordinates()
    End Sub

    Private Function LoadMasteries() As Dictionary(Of String, RiotMastery)
        Return Nothing
    End Function

    Private Sub SaveMasteryCoordinates(masteryCoordinateListFile As Models.MasteryCoordinatesFile)
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so clicks reach this only if it is attached with AddHandler.
    ''' </summary>
    Private Sub btnGenerateCoordinates_Click(sender As Object, e As EventArgs)
    End Sub

End Class
