Imports System.Net.Sockets

''' <summary>
''' The stand-in of the maker's server (stubs/LicenceServer/licence_server.py, copied beside the tests), started for a
''' test on this machine at the port of the ServerAddress setting, serving the files of a folder the test writes. It
''' stops by itself after two minutes if the test does not stop it first.
''' </summary>
Friend NotInheritable Class StandInServer
	Implements IDisposable

	Private ReadOnly _server As Process

	Friend Sub New(ByVal files As String)
		Dim port = New Uri(ResourceStrings.GetString(1875643225)).Port
		If Answers(port) Then Throw New InvalidOperationException("Port " & port & " is already taken: the stand-in cannot start.")
		Dim script = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "licence_server.py")
		_server = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}"" {1} --files ""{2}"" --seconds 120", script, port, files)) With {
			.UseShellExecute = False, .RedirectStandardError = True})
		_server.BeginErrorReadLine()
		Dim limit = Date.Now.AddSeconds(10)
		Do Until Answers(port)
			If _server.HasExited OrElse Date.Now > limit Then Throw New InvalidOperationException("The stand-in did not start.")
			Threading.Thread.Sleep(50)
		Loop
	End Sub

	''' <summary>Waits up to 20 seconds, the window's messages flowing, until what the server's answer leads to is seen.</summary>
	Friend Shared Function Until(ByVal seen As Func(Of Boolean)) As Boolean
		Dim limit = Date.Now.AddSeconds(20)
		Do Until seen()
			If Date.Now > limit Then Return False
			Application.DoEvents()
			Threading.Thread.Sleep(50)
		Loop
		Return True
	End Function

	Private Shared Function Answers(ByVal port As Integer) As Boolean
		Try
			Using client As New TcpClient("localhost", port)
				Return True
			End Using
		Catch ex As SocketException
			Return False
		End Try
	End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		If Not _server.HasExited Then _server.Kill()
		_server.WaitForExit(5000)
		_server.Dispose()
	End Sub
End Class
