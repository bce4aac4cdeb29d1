' Stand-in for System.Drawing.Image.FromFile: its native loader (libgdiplus) does not take the
' program's Windows paths (pszFilePath & "\Images\..."), which MONO_IOMAP maps for managed file
' access only. Declared in Heron, it is the Image that the program's code names; it turns the
' backslashes into this system's separator and hands on to System.Drawing.Image.FromFile.
Public NotInheritable Class Image

    Public Shared Function FromFile(filename As String) As System.Drawing.Image
        Return System.Drawing.Image.FromFile(filename.Replace("\"c, IO.Path.DirectorySeparatorChar))
    End Function
End Class
