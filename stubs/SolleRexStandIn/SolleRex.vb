' Stand-in for SolleRex.exe (SolleRex) in a run folder of sollerexupdater: a program that
' starts and ends at once. run/runfolder.sh builds it at two file versions, the older one as
' SolleRex.exe and the newer one as JaldaLia\tools\cariyt\SolleRex.exe.
Module SolleRex
    Sub Main()
    End Sub
End Module
