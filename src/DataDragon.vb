Imports System.Net.Http
Imports System.IO

Module DataDragon
    Public Class Downloader
        Public ReadOnly BaseUrl As Object = New Uri("http://ddragon.leagueoflegends.com/")
        Public ReadOnly BaseDirectory As Object

        Public Sub New(ByVal baseDirectory As String)
            ' Constructing DirectoryInfo does not create the folder; a null or empty path throws.
            Me.BaseDirectory = New DirectoryInfo(baseDirectory)
        End Sub

        Public Function DownloadMasteryImage(ByVal masteryID As String) As Boolean
            Return True
        End Function
    End Class
End Module
