''' <summary>
''' Exercises the app's XAML type information for toolkit types, reached through Application.Current
''' as the metadata provider once the shared app is started.
''' </summary>
Public Class XamlTypeInfoTests
    <Fact>
    Public Sub AnimatingContainerMembersSetAndReadBack()
        TheApp.Shown()
        Dim type = DirectCast(Application.Current, IXamlMetadataProvider).GetXamlType("WinRTXamlToolkit.Controls.AnimatingContainer")
        Assert.Equal("RotatingContent", type.ContentProperty.Name)

        Dim container = Assert.IsType(Of AnimatingContainer)(type.ActivateInstance())
        ' Every value differs from the control's default (AutoPlay starts True, the rest at False,
        ' zero or Nothing), so each read-back shows that the member reached the property.
        Dim values As New Dictionary(Of String, Object) From {
            {"RotatingContent", New StackPanel()}, {"RadiusX", 100.0}, {"RadiusY", 50.0}, {"Duration", "0:0:4"},
            {"PulseScale", 10.0}, {"AutoPlay", False}, {"IsAnimating", True}}
        For Each member In values
            type.GetMember(member.Key).SetValue(container, member.Value)
        Next
        For Each member In values
            Assert.Equal(member.Value, type.GetMember(member.Key).GetValue(container))
        Next
    End Sub

    <Fact>
    Public Sub NameHeldByNeitherTheAppNorTheToolkitGivesNothing()
        TheApp.Shown()
        ' A name unknown to both the app and the toolkit must give Nothing, not an exception.
        Assert.Null(DirectCast(Application.Current, IXamlMetadataProvider).GetXamlType("WinRTXamlToolkit.Controls.NoSuchControl"))
    End Sub
End Class
