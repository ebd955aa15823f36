Imports HtmlAgilityPack

Module ChampionGG
    ''' <summary>
    ''' This module and DataDragon each declare a nested Downloader in the same namespace, so
    ''' neither name is promoted and callers must write ChampionGG.Downloader.
    ''' </summary>
    Public Class Downloader
        ''' <summary>
        ''' Typed as Object though it holds a Uri, so callers must cast it before using any Uri
        ''' member.
        ''' </summary>
        Public ReadOnly BaseUrl As Object = New Uri("http://www.champion.gg")

        Public Function ScrapeChampions() As List(Of Models.Champion)
            Return Nothing
        End Function

        Private Function ExtractChampionKey(ByVal championNode As HtmlNode) As String
            Return Nothing
        End Function

        Private Function ExtractChampionName(ByVal championNode As HtmlNode) As String
            Return Nothing
        End Function

        Private Function ExtractChampionRoles(ByVal championNode As HtmlNode) As List(Of Models.Role)
            Return Nothing
        End Function

        Public Function ScrapePatchNumber() As String
            Return Nothing
        End Function

        Public Function ScrapeChampionMasteries(ByVal championKey As String, ByVal role As String) As List(Of Models.MasteryPage)
            Return Nothing
        End Function

        Private Function ExtractMasteries(ByVal container As HtmlNode) As List(Of Models.Mastery)
            Return Nothing
        End Function

        Private Function BuildMasteryPage(ByVal championKey As String, ByVal role As String, ByVal stat As Stats, ByVal masteries As List(Of Models.Mastery)) As Models.MasteryPage
            Return Nothing
        End Function

        Private Function GetMastery(ByVal id As Integer) As Models.Mastery
            Return Nothing
        End Function

        Private Function ExtractAssignedMasteryRanks(ByVal masteryNode As HtmlNode) As Integer
            Return 0
        End Function
    End Class
End Module
