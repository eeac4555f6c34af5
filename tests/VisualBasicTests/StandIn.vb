Imports System.IO
Imports NUnit.Framework

''' <summary>
''' Starts the module stand-in on 127.0.0.1 for the tests, on a copy of its transducer table,
''' unless one started by the README command answers there already.
''' </summary>
<SetUpFixture>
Public Class StandIn
    Private Own As ModuleStandIn.SoapServer

    <OneTimeSetUp>
    Public Sub Start()
        Dim Table As String = Path.GetTempFileName()
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "transducers.txt"), Table, True)
        Try
            Own = ModuleStandIn.Program.Start("127.0.0.1", "MX3701-8-ABC", Table)
        Catch ex As Exception
            Own = Nothing
        End Try
    End Sub

    <OneTimeTearDown>
    Public Sub [Stop]()
        If Own IsNot Nothing Then Own.Stop()
    End Sub
End Class
