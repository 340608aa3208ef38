''' <summary>
''' Bi-axial bending with axial force, cross-section check (MenuInicial RadioButton5, opção10).
''' </summary>
Public Class calc_FlexãoTracção

    Protected Overrides Sub LerEsforços()
        NfiEd = Val(TextBox1.Text)
        MyfiEd = Val(TextBox2.Text)
        MzfiEd = Val(TextBox3.Text)
    End Sub

End Class
