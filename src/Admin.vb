Imports System.IO
Imports System.Net.Http
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports WindowsInput

Partial Public Class Admin
    ''' <summary>
    ''' Built on the folder that holds the coordinates file, the same folder SaveMasteryCoordinates
    ''' creates; GenerateCoordinates and LoadMasteries both ask it for the latest version, and
    ''' LoadMasteries also uses its BaseUrl.
    ''' </summary>
    Private ReadOnly _Downloader As New DataDragon.Downloader(Path.GetDirectoryName(Models.MasteryCoordinatesFile.FilePath))

    ''' <summary>
    ''' Loads the masteries with their places, downloads each mastery's image and saves the
    ''' coordinates file; a message says where, or what failed.
    ''' </summary>
    Private Sub GenerateCoordinates()
        ' Every step is inside one Try, so the file is saved only after all images have
        ' downloaded, and any failure, the thrown IOException included, ends in the error box
        ' instead of propagating.
        Try
            Dim masteryCoordinateListFile As New Models.MasteryCoordinatesFile With {.Version = Me._Downloader.GetLatestVersion(), .Masteries = Me.LoadMasteries()}
            For Each masteryID As String In masteryCoordinateListFile.Masteries.Keys
                If Not Me._Downloader.DownloadMasteryImage(masteryID) Then
                    Throw New IOException("The image of mastery " & masteryID & " could not be downloaded.")
                End If
            Next
            Me.SaveMasteryCoordinates(masteryCoordinateListFile)
            MessageBox.Show(Me, "Coordinates saved to:" & vbNewLine & Models.MasteryCoordinatesFile.FilePath, "coordinates", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' GetBaseException unwraps nested exceptions, such as the AggregateException that
            ' .Result in LoadMasteries raises around a failed request, so the innermost message is
            ' shown.
            MessageBox.Show(Me, "Generating the coordinates failed:" & vbNewLine & ex.GetBaseException().Message, "coordinates fault", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Data Dragon's masteries by id, each placed from the tree layout: a tree is a list of rows
    ''' and a row a list of columns, some of them empty.
    ''' </summary>
    Private Function LoadMasteries() As Dictionary(Of String, RiotMastery)
        Dim masteryData As JObject
        Using client As New HttpClient()
            masteryData = JObject.Parse(client.GetStringAsync(New Uri(Me._Downloader.BaseUrl, "cdn/" & Me._Downloader.GetLatestVersion() & "/data/en_US/mastery.json")).Result)
        End Using
        Dim masteries As Dictionary(Of String, RiotMastery) = masteryData("data").ToObject(Of Dictionary(Of String, RiotMastery))()
        Dim trees As List(Of JProperty) = masteryData("tree").Children(Of JProperty)().ToList()
        For tree As Integer = 0 To trees.Count - 1
            Dim rows As JArray = trees(tree).Value
            For row As Integer = 0 To rows.Count - 1
                Dim columns As JArray = rows(row)
                For column As Integer = 0 To columns.Count - 1
                    ' Null cells keep their slot, so a mastery's column index and the column count
                    ' still reflect the full row.
                    If columns(column).Type <> JTokenType.Null Then
                        ' Throws KeyNotFoundException if the tree names an id that is missing from
                        ' data; the object is changed in place, so the returned dictionary carries
                        ' the placement.
                        Dim mastery As RiotMastery = masteries(columns(column)("masteryId").ToString())
                        mastery.Tree = tree
                        ' X and Y centre a mastery in its cell as a fraction of the tree: column 1
                        ' of 4 gives (1 + 0.5) / 4 = 0.375, and row 0 of 6 gives 0.5 / 6 ≈ 0.083.
                        mastery.X = (column + 0.5) / columns.Count
                        mastery.Y = (row + 0.5) / rows.Count
                    End If
                Next
            Next
        Next
        ' Masteries that appear in no tree keep their default Tree, X and Y.
        Return masteries
    End Function

    Private Sub SaveMasteryCoordinates(masteryCoordinateListFile As Models.MasteryCoordinatesFile)
        Directory.CreateDirectory(Path.GetDirectoryName(Models.MasteryCoordinatesFile.FilePath))
        File.WriteAllText(Models.MasteryCoordinatesFile.FilePath, JsonConvert.SerializeObject(masteryCoordinateListFile, Formatting.Indented))
    End Sub

    Private Sub btnGenerateCoordinates_Click(sender As Object, e As EventArgs) Handles btnGenerateCoordinates.Click
        Me.GenerateCoordinates()
    End Sub

End Class
