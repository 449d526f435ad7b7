' Stand-in for SafeSign, the host program of the certificate token, which can't be had here.
' Served as SafeSign32.exe and SafeSign64.exe, it acts as the installer: it puts a copy of itself
' in place as %programfiles%\A.E.T. Europe B.V\SafeSign\tokencontrol.exe. Run as
' tokencontrol.exe, it does nothing more. Either way it adds its own file name to registo.txt
' in that folder, so that a run can be seen.
Module SafeSign

    Sub Main()
        Dim proprio As String = Reflection.Assembly.GetExecutingAssembly().Location
        Dim nome As String = IO.Path.GetFileName(proprio)
        Dim pasta As String = IO.Path.Combine(Environment.GetEnvironmentVariable("programfiles"), "A.E.T. Europe B.V", "SafeSign")
        IO.Directory.CreateDirectory(pasta)
        If nome <> "tokencontrol.exe" Then
            IO.File.Copy(proprio, IO.Path.Combine(pasta, "tokencontrol.exe"), True)
        End If
        IO.File.AppendAllText(IO.Path.Combine(pasta, "registo.txt"), nome & Environment.NewLine)
    End Sub

End Module
