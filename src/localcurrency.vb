''' <summary>
''' Lets the user pick the local currency stored as LocalCurrency under the Sparks registry key. The
''' list opens on the stored value, or on USD when none is stored. Accept writes the selected item
''' back and closes, while Cancel closes without writing.
''' </summary>
Public Class localcurrency

    Private Sub localcurrency_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim preset = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks",
                                                                  "LocalCurrency", "USD")
        Dim place As Integer

        ' FindString matches the start of an item, ignoring case. When nothing matches it returns
        ' -1, and setting that index leaves the list with no selection.
        place = currencybox.FindString(CStr(preset))

        currencybox.SelectedIndex = place
    End Sub

    Private Sub cancelbutton_Click(sender As Object, e As EventArgs) Handles cancelbuttonx.Click
        Me.Close()
    End Sub

    Private Sub acceptbutton_Click(sender As Object, e As EventArgs) Handles acceptbuttonx.Click

        ' Only a currency of the list is kept; with none selected the dialog stays open.
        If currencybox.SelectedItem Is Nothing Then Exit Sub
        Dim selectedcurrency As String = currencybox.SelectedItem.ToString()
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks",
                                      "LocalCurrency", selectedcurrency)

        Me.Close()

    End Sub

    Private Sub currencybox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles currencybox.SelectedIndexChanged

    End Sub
End Class
