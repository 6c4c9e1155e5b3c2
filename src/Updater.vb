Imports System.Xml

''' <summary>
''' Reads the update XML at My.Settings.UpdateUrl, laid out as
''' &lt;update&gt;&lt;version/&gt;&lt;download/&gt;&lt;fileforum/&gt;&lt;alrotra/&gt;&lt;/update&gt;.
''' </summary>
Public Class Updater
    Public LastError As String = ""
    Public LatestVersion As String = ""
    Public DownloadLink As String = ""
    Public FileForumLink As String = ""
    Public AlroTraLink As String = ""

    ''' <summary>
    ''' Fills the version and the links. A failed read leaves its message in LastError and
    ''' returns False.
    ''' </summary>
    Public Function GetXML() As Boolean
        Try
            Dim xml As New XmlDocument
            xml.Load(My.Settings.UpdateUrl)
            LatestVersion = xml.SelectSingleNode("/update/version").InnerText.Trim()
            DownloadLink = xml.SelectSingleNode("/update/download").InnerText.Trim()
            FileForumLink = xml.SelectSingleNode("/update/fileforum").InnerText.Trim()
            AlroTraLink = xml.SelectSingleNode("/update/alrotra").InnerText.Trim()
            Return True
        Catch ex As Exception
            LastError = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' False only when the XML names a version newer than this program's. Missing parts count
    ''' as 0, so "3.0" equals 3.0.0.0.
    ''' </summary>
    Public Function HaveLatestVersion() As Boolean
        If Not GetXML() Then Return True
        Try
            Dim latest As New Version(LatestVersion)
            latest = New Version(latest.Major, latest.Minor, Math.Max(latest.Build, 0), Math.Max(latest.Revision, 0))
            Return latest <= My.Application.Info.Version
        Catch ex As Exception
            LastError = ex.Message
            Return True
        End Try
    End Function
End Class
