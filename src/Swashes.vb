''' <summary>
''' A form that lets the user flip between three swash chart images in pbChart, one per button. The
''' clicked button is set to Standalone style and the other two to Alternate, so the style marks
''' which chart is on show. The picture box and the three button styles are the only shared state,
''' and the handlers can run in any order.
''' </summary>
Public Class Swashes

    Private Sub btnLowercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLowercase.Click
        pbChart.Image = My.Resources.Resources.Swashes_LowerCase
        ' All three styles are set rather than only the new one, so the previous selection is
        ' cleared whatever it was.
        btnLowercase.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
        btnUppercase.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        btnOtherCharacters.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
    End Sub

    Private Sub btnUppercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUppercase.Click
        pbChart.Image = My.Resources.Resources.Swashes_UpperCase
        btnLowercase.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        btnUppercase.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
        btnOtherCharacters.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
    End Sub

    Private Sub btnOtherCharacters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtherCharacters.Click
        pbChart.Image = My.Resources.Resources.Swashes_Other_Characters
        btnLowercase.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        btnUppercase.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        btnOtherCharacters.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Standalone
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closes this form.
        Me.Close()
    End Sub
End Class
