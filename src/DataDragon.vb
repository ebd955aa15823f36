Imports System.Net.Http
Imports System.IO
Imports Newtonsoft.Json

Module DataDragon
    Public Class Downloader
        Public ReadOnly BaseUrl As New Uri("http://ddragon.leagueoflegends.com/")
        Public ReadOnly BaseDirectory As DirectoryInfo
        Private _LatestVersion As String

        Public Sub New(ByVal baseDirectory As String)
            ' Constructing DirectoryInfo does not create the folder; a null or empty path throws.
            Me.BaseDirectory = New DirectoryInfo(baseDirectory)
        End Sub

        ''' <summary>
        ''' Saves the mastery's image as masteryID.png into BaseDirectory; False when that fails.
        ''' </summary>
        Public Function DownloadMasteryImage(ByVal masteryID As String) As Boolean
            Try
                Me.BaseDirectory.Create()
                Using client As New HttpClient()
                    Dim image As Byte() = client.GetByteArrayAsync(New Uri(Me.BaseUrl, "cdn/" & Me.GetLatestVersion() & "/img/mastery/" & masteryID & ".png")).Result
                    File.WriteAllBytes(Path.Combine(Me.BaseDirectory.FullName, masteryID & ".png"), image)
                End Using
                Return True
            Catch
                Return False
            End Try
        End Function

        ''' <summary>
        ''' The newest version in Data Dragon's version list, fetched once.
        ''' </summary>
        Public Function GetLatestVersion() As String
            If Me._LatestVersion Is Nothing Then
                Using client As New HttpClient()
                    Me._LatestVersion = JsonConvert.DeserializeObject(Of List(Of String))(client.GetStringAsync(New Uri(Me.BaseUrl, "api/versions.json")).Result)(0)
                End Using
            End If
            Return Me._LatestVersion
        End Function
    End Class

    ''' <summary>
    ''' A mastery of Data Dragon's mastery data, with its place in the client worked out from the
    ''' tree layout: the index of its tree, and its centre as fractions of the tree's width (X) and
    ''' height (Y).
    ''' </summary>
    Public Class RiotMastery
        Public Property Id As Integer
        Public Property Name As String
        Public Property Ranks As Integer
        Public Property Tree As Integer
        Public Property X As Double
        Public Property Y As Double
    End Class
End Module
