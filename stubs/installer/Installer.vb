' Stand-in for the update installer CalcExcess-upd.exe that CheckUpdate and the start page download
' from the update server (the server stand-in serves this program's build as
' /updates/CalcExcess-upd.exe) and then start. It installs nothing: it only writes the path it was
' started from as one line to /tmp/calcexcess-installer.log.
Module Installer
    Sub Main()
        IO.File.AppendAllText("/tmp/calcexcess-installer.log", Reflection.Assembly.GetEntryAssembly().Location & vbLf)
    End Sub
End Module
