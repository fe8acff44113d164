''' <summary>
''' Fills an about dialog's labels with the product version, a licence-dependent suffix and the
''' machine name. When its link is clicked, it opens a fixed web address, and if the default launch
''' throws, it starts a program named by a resource string with that address as the argument.
''' </summary>
Friend NotInheritable Class AboutForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub UpdateVersionInfo(sender As Object, e As EventArgs)

        ' HardwareIdentity.IsLicenseValid picks the suffix again each time this handler runs.
        Me.lblSysteme.Text = ResourceStrings.GetString(1875668724) & Application.ProductVersion & " (" & If(HardwareIdentity.IsLicenseValid(), ResourceStrings.GetString(1875668649), ResourceStrings.GetString(1875668634))

        Me.lblComputerName.Text = ResourceStrings.GetString(1875668671) & System.Environment.MachineName
    End Sub

    Public Sub OpenLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        If HardwareIdentity.IsLicenseValid() Then
            Try
                Process.Start("https://depot.example/projet/Quarolio_Dev")
            Catch
                Process.Start(ResourceStrings.GetString(1875659703), "https://depot.example/projet/Quarolio_Dev")
            End Try
        Else
            Try
                Process.Start("https://depot.example/projet/Quarolio_Dev")
            Catch
                Process.Start(ResourceStrings.GetString(1875659703), "https://depot.example/projet/Quarolio_Dev")
            End Try
        End If
    End Sub

End Class
