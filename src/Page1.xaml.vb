' Fills the first list with fixed device names when the page loads and copies a double-clicked
' name into the second list, skipping names it already holds. The button empties only the second
' list.
Imports System.Windows
Imports System.Windows.Controls

Partial Public Class Page1
    Inherits Page

    Private Sub Page1_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded

        ' Clearing both lists first means that running this handler again leaves eight entries
        ' instead of sixteen.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        With ListBox1

            .Items.Add("Netbook")
            .Items.Add("Notebook")
            .Items.Add("Desktop")
            .Items.Add("Smartphone")
            .Items.Add("Tablet")
            .Items.Add("iPad")
            .Items.Add("MacBook")
            .Items.Add("iMac")

        End With

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Button1.Click
        ListBox2.Items.Clear()
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Input.MouseButtonEventArgs) Handles ListBox1.MouseDoubleClick

        ' Without a selection, SelectedItem is Nothing, and returning here avoids calling ToString
        ' on it.
        If ListBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If

        ' The names are compared as text, so double-clicking "Tablet" twice still leaves only one
        ' "Tablet".
        For i = 0 To ListBox2.Items.Count - 1

            If ListBox2.Items(i).ToString = ListBox1.SelectedItem.ToString Then
                Exit Sub
            End If

        Next

        ' The second list stores the item's string form rather than the item itself.
        ListBox2.Items.Add(ListBox1.SelectedItem.ToString)

    End Sub

    Private Sub ListBox1_SelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs) Handles ListBox1.SelectionChanged

    End Sub

End Class
