Public Class UpdateTests

    <Fact>
    Public Sub CheckForUpdatesIsUpToDateAgainstTheServerAndFailsWithoutIt()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        ' As Locky is started against the stand-in (README): Mono's WebRequest goes through http_proxy.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        Dim versionFile = IO.Path.GetTempFileName()
        Ui.Run(Sub()
                   Dim main = Forms.Loggedin
                   main.Show()
                   main.CheckForUpdatesToolStripMenuItem.PerformClick()
                   Assert.Equal("Eror checking for updates try again!", main.NotifyIcon1.BalloonTipTitle)

                   ' The version the check compares with, as this process reports it.
                   IO.File.WriteAllText(versionFile, Application.ProductVersion)
                   Dim server As New Thread(Sub() UpdateServer.Main({port.ToString(), versionFile})) With {.IsBackground = True}
                   server.Start()
                   Do Until Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties().GetActiveTcpListeners().Any(Function(endPoint) endPoint.Port = port)
                       Thread.Sleep(50)
                   Loop
                   main.CheckForUpdatesToolStripMenuItem.PerformClick()
                   Assert.Equal("No updates available your uptodate.", main.NotifyIcon1.BalloonTipText)
               End Sub)
        IO.File.Delete(versionFile)
    End Sub
End Class
