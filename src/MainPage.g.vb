' Stands in for the MainPage.g.vb that the XAML compiler writes beside XamlTypeInfo.g.vb, and which can't run here:
' MainPage.xaml's loading and its named elements.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
Partial Class MainPage
    Friend WithEvents ListBox1 As Global.Windows.UI.Xaml.Controls.ListBox
    Friend WithEvents AnimationContainer1 As Global.WinRTXamlToolkit.Controls.AnimatingContainer

    Public Sub InitializeComponent()
        Global.Windows.UI.Xaml.Application.LoadComponent(Me, New Global.System.Uri("ms-appx:///MainPage.xaml"))
        ListBox1 = CType(Me.FindName("ListBox1"), Global.Windows.UI.Xaml.Controls.ListBox)
        AnimationContainer1 = CType(Me.FindName("AnimationContainer1"), Global.WinRTXamlToolkit.Controls.AnimatingContainer)
    End Sub
End Class
