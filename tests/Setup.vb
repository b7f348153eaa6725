Imports System.IO

''' <summary>
''' The program reads its language tables from Application.StartupPath, which under the test runner
''' is the runner's folder, and writes Motor.DB into the working folder: both are set up here.
''' </summary>
<SetUpFixture>
Public Class Setup
    <OneTimeSetUp>
    Public Sub Place_program_files()
        For Each table In {"LanguageTable.xml", "LanguageTable2.xml"}
            File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, table), Path.Combine(Application.StartupPath, table), True)
        Next
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "MotoSizing.Tests", Guid.NewGuid.ToString)).FullName
    End Sub
End Class
