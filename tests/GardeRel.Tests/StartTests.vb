Imports GardeRel

' The program's forms share My.Forms' default instances, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: FinalizeAfterEachTest>

Public Class StartTests
    Private Shared ReadOnly SettingsFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "VIDEXGSM", "ZENNONIASettings.dat")

    <Fact>
    Public Sub ConstructorMakesNewSettingsFileAndFillsDefaultList()
        If File.Exists(SettingsFile) Then File.Delete(SettingsFile)
        ' A default form left by an earlier test would skip the constructor.
        Global.GardeRel.My.MyProject.Forms.mainForm = Nothing
        Dim form = Global.GardeRel.My.MyProject.Forms.mainForm
        Assert.True(File.Exists(SettingsFile))
        Assert.Equal("EN", File.ReadAllLines(SettingsFile)(0).Trim())
        Assert.True(form.fVXDatFiles.GetListCount > 0)
        Assert.False(form.fVXDatFiles.FlagSaveRequired)
    End Sub
End Class

' Mono's GDI+ keeps the fallback font family (the designer's font is not installed here) with a
' reference count that is not thread-safe: the forms a test leaves behind are finalized after it,
' while the test host waits, not on the finalizer thread while the next test builds its forms.
<AttributeUsage(AttributeTargets.Assembly)>
Public Class FinalizeAfterEachTestAttribute
    Inherits Sdk.BeforeAfterTestAttribute
    Public Overrides Sub After(methodUnderTest As Reflection.MethodInfo)
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
