''' <summary>
''' Checks that the resources accessor keeps returning one cached ResourceManager and looks strings
''' up in the culture assigned to Culture.
''' </summary>
Public Class ResourcesTests

    <Fact>
    Public Sub LooksUpThroughTheCachedManagerInTheSetCulture()
        Global.My.Resources.Culture = Globalization.CultureInfo.GetCultureInfo("fr-FR")
        Dim manager = Global.My.Resources.ResourceManager
        Assert.NotNull(manager.GetResourceSet(Global.My.Resources.Culture, True, True))
        Assert.Same(manager, Global.My.Resources.ResourceManager)
        ' A key absent from the resources returns Nothing instead of throwing.
        Assert.Null(manager.GetString("Missing", Global.My.Resources.Culture))
    End Sub
End Class
