''' <summary>
''' Asked after calcfy when the thickness lowers the yield strength: RadioButton1 holds the
''' reduced value (fy20 as calcfy left it), RadioButton2 the nominal one; OK applies the choice.
''' </summary>
Public Class Dialog2

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The texts read "355 N/mm²"; Val takes the number.
        If RadioButton2.Checked Then fy20 = Val(RadioButton2.Text) Else fy20 = Val(RadioButton1.Text)
    End Sub

End Class
