Partial Friend NotInheritable Class AboutForm2
    Sub New()
        Me.InitializeComponent()
    End Sub
    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        ' The student notice is hidden only when the license check passes. Otherwise it stays
        ' visible.
        If HardwareIdentity.IsLicenseValid() Then
            GroupBox1.Visible = False
        End If
    End Sub

    Public Sub OpenSiteLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Starting the address lets the shell pick the default browser. If that throws, the browser
        ' program 1875659703 is started with the same address, and a failure there leaves the
        ' handler uncaught.
        Try
            Process.Start("http://www.iut.univ-paris8.fr/index.php/etudes/licence-professionnelle")
        Catch
            Process.Start(ResourceStrings.GetString(1875659703), "http://www.iut.univ-paris8.fr/index.php/etudes/licence-professionnelle")
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same browser fallback as OpenSiteLink.
    ''' </summary>
    Public Sub OpenSecondIcon(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start("https://plus.social.example/profile/about")
        Catch
            Process.Start(ResourceStrings.GetString(1875659703), "https://plus.social.example/profile/about")
        End Try
    End Sub

    Public Sub OpenFirstIcon(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start("https://social.example/apppage")
        Catch
            Process.Start(ResourceStrings.GetString(1875659703), "https://social.example/apppage")
        End Try
    End Sub

    Public Sub OpenSmallIcon(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start("https://social.example/profile/louis.moreau")
        Catch
            Process.Start(ResourceStrings.GetString(1875659703), "https://social.example/profile/louis.moreau")
        End Try
    End Sub
    Public Sub OpenLargeIcon(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start("https://social.example/profile/marc.dubois")
        Catch
            Process.Start(ResourceStrings.GetString(1875659703), "https://social.example/profile/marc.dubois")
        End Try
    End Sub
End Class
