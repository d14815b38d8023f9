' Stand-in for USDBTransfer, the maker's library, which is not to be had here. Only the members
' the plug-in calls: the licence server (which can't be had, so every request is refused), the
' update feed (read from a small file instead of the maker's server) and the host's database handle.

Namespace USDBTransfer

    Public Module modGlobal
        ' The host's handle on the MYOB database, a Tables.clsDatabase set by the host.
        Public MYOBConnection As Object
    End Module

    Namespace Tables
        Public Class clsDatabase
            Public _Connection As ADODB.Connection
        End Class
    End Namespace

    Public Class clsUnicartExtension
        Public customer As String = ""
        Public expiry_date As String = ""

        ''' <summary>
        ''' A key computed from this machine's name, processor count and operating system.
        ''' </summary>
        Public Function getHardwareID() As String
            Using oSha As SHA1 = SHA1.Create()
                Dim aHash As Byte() = oSha.ComputeHash(Encoding.UTF8.GetBytes(Environment.MachineName & "|" & Environment.ProcessorCount & "|" & Environment.OSVersion.ToString))
                Return BitConverter.ToString(aHash, 0, 8)
            End Using
        End Function

        ''' <summary>
        ''' The licence server can't be had: every request is refused, with no customer and no expiry.
        ''' </summary>
        Public Function GetLicencesDetails(ByVal sHardwareKey As String, ByVal sProduct As String) As clsUnicartExtension
            Return New clsUnicartExtension
        End Function

        Public Function GetStatus() As String
            Return "NOT LICENCED (licence server not available)"
        End Function
    End Class

    Public Class Version
        Public Class VersionDef
            Public Major As Integer
            Public Minor As Integer
            Public Build As Integer
            Public Revision As Integer
        End Class

        ''' <summary>
        ''' The newest version listed for category/product in the update feed: lines of
        ''' "category/product=major.minor.build.revision" in updates.txt beside the program, or in
        ''' the file that the UPDATE_FEED environment variable names. 0.0.0.0 when it is not listed.
        ''' </summary>
        Public Function GetLatestVersion(ByVal sProduct As String, ByVal sCategory As String) As VersionDef
            Dim sFeed As String = Environment.GetEnvironmentVariable("UPDATE_FEED")
            If String.IsNullOrEmpty(sFeed) Then sFeed = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "updates.txt")
            Dim oLatest As New System.Version(0, 0, 0, 0)
            For Each sLine As String In File.ReadAllLines(sFeed)
                Dim aParts As String() = sLine.Split("="c)
                If aParts.Length = 2 AndAlso String.Equals(aParts(0).Trim, sCategory & "/" & sProduct, StringComparison.OrdinalIgnoreCase) Then
                    Dim oVersion As System.Version = System.Version.Parse(aParts(1).Trim)
                    If oVersion > oLatest Then oLatest = oVersion
                End If
            Next
            Return New VersionDef With {.Major = oLatest.Major, .Minor = oLatest.Minor, .Build = oLatest.Build, .Revision = oLatest.Revision}
        End Function
    End Class

End Namespace
