Imports System.IO
''' <summary>
''' Runs the central-service stand-in on the port of the tests' url setting, from the given data
''' file (the shipped seed data when none is given), until disposed.
''' </summary>
Public Class CentralService
    Implements IDisposable

    Public Shared ReadOnly SeedData As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/PosService/PosServiceData.xml")
    Private ReadOnly mProcess As Process

    Public Sub New(Optional ByVal dataFile As String = Nothing)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/PosService/bin/Debug/net48/PosService.exe")
        Dim port As String = New Uri(Configuration.ConfigurationManager.AppSettings("url")).Port.ToString()
        Dim start As New ProcessStartInfo("mono", """" & exe & """ " & port & " """ & If(dataFile, SeedData) & """")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        mProcess = Process.Start(start)
        mProcess.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mProcess.Kill()
        mProcess.WaitForExit()
    End Sub

End Class
