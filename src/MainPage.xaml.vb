Imports Windows.UI.Xaml.Controls

Public NotInheritable Partial Class MainPage
    Inherits Page

End Class
