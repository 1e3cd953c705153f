''' <summary>
''' Runs the application, closes the first open form on the first idle event, then checks that this
''' form was a Form1 and that settings saving was raised.
''' </summary>
Public Class ApplicationTest
    <Fact>
    Public Sub ClosingTheMainFormSavesTheSettings()
        Dim saved = False, shown As System.Windows.Forms.Form = Nothing
        AddHandler My.Settings.SettingsSaving, Sub() saved = True
        AddHandler System.Windows.Forms.Application.Idle,
            Sub()
                ' The Nothing check limits the close to one call, because Idle can fire many times
                ' before the run ends.
                If shown Is Nothing Then shown = My.Application.OpenForms(0) : shown.Close()
            End Sub
        My.Application.Run(New String() {})
        Assert.IsType(Of Form1)(shown)
        Assert.True(saved)
    End Sub
End Class
