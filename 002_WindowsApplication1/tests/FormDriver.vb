' Test helper shared by the Windows Forms test projects: shows a form, fills its controls by
' name, clicks its submit button and reads what it shows, as a user would.
Imports System.Windows.Forms

Public NotInheritable Class FormDriver
    Implements IDisposable

    Private ReadOnly form As Form

    Public Sub New(ByVal form As Form)
        Me.form = form
        form.Show()
    End Sub

    Private Function Find(ByVal name As String) As Control
        Return form.Controls.Find(name, True).Single()
    End Function

    Public Sub Type(ByVal name As String, ByVal text As String)
        Find(name).Text = text
    End Sub

    Public Sub Choose(ByVal name As String, ByVal item As String)
        CType(Find(name), ComboBox).SelectedItem = item
    End Sub

    Public Sub Submit()
        CType(Find("submit"), Button).PerformClick()
    End Sub

    Public Function Shown(ByVal name As String) As String
        Return Find(name).Text
    End Function

    Public Function IsVisible(ByVal name As String) As Boolean
        Return Find(name).Visible
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

End Class
