Imports HtmlAgilityPack

''' <summary>
''' Scrapes champion.gg pages with HtmlAgilityPack into Models objects; each public method loads its
''' page afresh, so nothing is cached between calls.
''' </summary>
Module ChampionGG
    ''' <summary>
    ''' The kinds of page that champion.gg shows for a champion's role; preset radios 1 and 2 each
    ''' keep one of them.
    ''' </summary>
    Public Enum Stats
        ''' <summary>
        ''' Names must match the data-stats attribute text exactly, because ScrapeChampionMasteries
        ''' turns that text into a Stats value with a case-sensitive Enum.Parse.
        ''' </summary>
        MoreAP
        LessAP
    End Enum

    ''' <summary>
    ''' This module and DataDragon each declare a nested Downloader in the same namespace, so
    ''' neither name is promoted and callers must write ChampionGG.Downloader.
    ''' </summary>
    Public Class Downloader
        Public ReadOnly BaseUrl As New Uri("http://www.champion.gg")

        Public Function ScrapeChampions() As List(Of Models.Champion)
            ' ScrapeChampions and ScrapePatchNumber each fetch the home page separately.
            Dim document As HtmlDocument = New HtmlWeb().Load(Me.BaseUrl)
            Return document.DocumentNode.Descendants("div").Where(Function(node) node.HasClass("champion")).Select(
                Function(championNode) New Models.Champion With {.Key = Me.ExtractChampionKey(championNode), .Name = Me.ExtractChampionName(championNode), .Roles = Me.ExtractChampionRoles(championNode)}).ToList()
        End Function

        Private Function ExtractChampionKey(ByVal championNode As HtmlNode) As String
            ' A missing data-key gives an empty Key, which would become an empty path segment if
            ' passed to ScrapeChampionMasteries.
            Return championNode.GetAttributeValue("data-key", String.Empty)
        End Function

        Private Function ExtractChampionName(ByVal championNode As HtmlNode) As String
            ' First throws if a champion has no name span, and that fails the whole
            ' ScrapeChampions list.
            Return championNode.Descendants("span").First(Function(node) node.HasClass("name")).InnerText.Trim()
        End Function

        Private Function ExtractChampionRoles(ByVal championNode As HtmlNode) As List(Of Models.Role)
            ' Every anchor inside the champion node becomes a role, with no filtering.
            Return championNode.Descendants("a").Select(Function(node) New Models.Role With {.Name = node.InnerText.Trim()}).ToList()
        End Function

        Public Function ScrapePatchNumber() As String
            Dim document As HtmlDocument = New HtmlWeb().Load(Me.BaseUrl)
            ' The null-conditional returns Nothing instead of throwing when no patch element
            ' exists.
            Return document.DocumentNode.Descendants("strong").FirstOrDefault(Function(node) node.HasClass("patch"))?.InnerText.Trim()
        End Function

        Public Function ScrapeChampionMasteries(ByVal championKey As String, ByVal role As String) As List(Of Models.MasteryPage)
            Dim document As HtmlDocument = New HtmlWeb().Load(New Uri(Me.BaseUrl, "champion/" & championKey & "/" & role))
            ' Each mastery-page div becomes one page; an empty or unknown data-stats value makes
            ' Enum.Parse throw ArgumentException and fails the whole call.
            Return document.DocumentNode.Descendants("div").Where(Function(node) node.HasClass("mastery-page")).Select(
                Function(container) Me.BuildMasteryPage(championKey, role, [Enum].Parse(GetType(Stats), container.GetAttributeValue("data-stats", String.Empty)), Me.ExtractMasteries(container))).ToList()
        End Function

        Private Function ExtractMasteries(ByVal container As HtmlNode) As List(Of Models.Mastery)
            Dim masteries As New List(Of Models.Mastery)
            For Each masteryNode As HtmlNode In container.Descendants("div").Where(Function(node) node.HasClass("mastery"))
                ' A missing or non-numeric data-id falls back to the default 0.
                Dim mastery As Models.Mastery = Me.GetMastery(masteryNode.GetAttributeValue("data-id", 0))
                mastery.Rank = Me.ExtractAssignedMasteryRanks(masteryNode)
                masteries.Add(mastery)
            Next
            Return masteries
        End Function

        Private Function BuildMasteryPage(ByVal championKey As String, ByVal role As String, ByVal stat As Stats, ByVal masteries As List(Of Models.Mastery)) As Models.MasteryPage
            ' Key Foo, role Top and MoreAP give the name "Foo Top MoreAP".
            Return New Models.MasteryPage With {.Name = championKey & " " & role & " " & stat.ToString(), .Champion = championKey, .Role = role, .Stats = stat, .Masteries = masteries}
        End Function

        Private Function GetMastery(ByVal id As Integer) As Models.Mastery
            ' Only Id is set here; ExtractMasteries fills in Rank afterwards.
            Return New Models.Mastery With {.Id = id}
        End Function

        Private Function ExtractAssignedMasteryRanks(ByVal masteryNode As HtmlNode) As Integer
            ' Integer.Parse throws FormatException on empty or non-numeric text, which fails the
            ' whole page list.
            Return Integer.Parse(masteryNode.InnerText.Trim())
        End Function
    End Class
End Module
