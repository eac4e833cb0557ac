Imports System.IO
Imports System.Reflection
Imports System.Reflection.Emit
Imports Xunit

Public Class SollerexUpdaterTests
    ' An empty SolleRex.exe whose file version is versi.
    Private Shared Sub BuatExe(folder As String, versi As String)
        ' The assembly version and, on the next line, the file version attribute both take versi,
        ' and Save access lets the module be written into folder.
        Dim ab As AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName("SolleRex") With {.Version = New Version(versi)}, AssemblyBuilderAccess.Save, folder)
        ab.SetCustomAttribute(New CustomAttributeBuilder(GetType(AssemblyFileVersionAttribute).GetConstructor({GetType(String)}), {versi}))
        Dim tb As TypeBuilder = ab.DefineDynamicModule("SolleRex", "SolleRex.exe").DefineType("Program")
        Dim main As MethodBuilder = tb.DefineMethod("Main", MethodAttributes.Public Or MethodAttributes.Static)
        ' Main only returns, so the generated program does nothing when run.
        main.GetILGenerator().Emit(OpCodes.Ret)
        tb.CreateType()
        ab.SetEntryPoint(main)
        ' This turns the assembly attributes, the file version included, into a Win32 version
        ' resource, so that a reader of the file's version info sees versi.
        ab.DefineVersionInfoResource()
        ab.Save("SolleRex.exe")
    End Sub

    ''' <summary>
    ''' The installed copy is 1.0.3: update 1.2.0 is newer and must replace it, while 0.9.5 is older
    ''' and must leave it as it was.
    ''' </summary>
    <Theory>
    <InlineData("1.2.0", True)>
    <InlineData("0.9.5", False)>
    Sub SolleRexDigantiHanyaOlehVersiLebihBaru(versiUpdate As String, diganti As Boolean)
        Dim folder As String = FolderBaru("sollerexupdater")
        Dim cariyt As String = Directory.CreateDirectory(Path.Combine(folder, "JaldaLia", "tools", "cariyt")).FullName
        BuatExe(folder, "1.0.3")
        BuatExe(cariyt, versiUpdate)
        ' The bytes are taken before the run, so the unchanged case compares against the exact
        ' original file.
        Dim lama As Byte() = File.ReadAllBytes(Path.Combine(folder, "SolleRex.exe"))

        Using p As Process = Mulai(folder, "sollerexupdater.exe")
            ' With nothing newer the program shows a message box and waits, so it is ended here
            ' once its 5 second copy delay has passed.
            If Not p.WaitForExit(If(diganti, 90000, 8000)) Then p.Kill()
        End Using

        Dim sekarang As Byte() = File.ReadAllBytes(Path.Combine(folder, "SolleRex.exe"))
        Assert.Equal(If(diganti, File.ReadAllBytes(Path.Combine(cariyt, "SolleRex.exe")), lama), sekarang)
    End Sub
End Class
