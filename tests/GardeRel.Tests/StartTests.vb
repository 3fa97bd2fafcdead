Imports GardeRel

' The program's forms share My.Forms' default instances, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    Private Shared ReadOnly SettingsFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "VIDEXGSM", "ZENNONIASettings.dat")

    <Fact>
    Public Sub ConstructorMakesNewSettingsFileAndFillsDefaultList()
        If File.Exists(SettingsFile) Then File.Delete(SettingsFile)
        Dim form = Global.GardeRel.My.MyProject.Forms.mainForm
        Assert.True(File.Exists(SettingsFile))
        Assert.Equal("EN", File.ReadAllLines(SettingsFile)(0).Trim())
        Assert.True(form.fVXDatFiles.GetListCount > 0)
        Assert.False(form.fVXDatFiles.FlagSaveRequired)
    End Sub
End Class
