' Stand-in for the .NET Framework 3.5 installer (dotnetruntime.exe) that fBalk.CheckFrameWork
' starts. Its only work is to create the folder that check looks for; under Mono that path is
' read relative to the current directory.
Module Program
    Sub Main()
        System.IO.Directory.CreateDirectory("C:\Windows\Microsoft.NET\Framework\v3.5")
    End Sub
End Module
