Imports Property_Inspector_General

Public Class StartAndLicenceTests
    Inherits BehindTheLicence

    <Test>
    Public Sub About_Opens()
        Dim shown As String = Nothing
        Dialogs.OnForm(Sub(f)
                           shown = f.Name
                           f.Close()
                       End Sub)
        Click(Main.cmdAbout)
        Assert.That(shown, [Is].EqualTo("frmAbout"))
    End Sub
End Class
