''' <summary>
''' Bi-axial bending without axial force (MenuInicial RadioButton10, opção10b).
''' </summary>
Public Class calc_BIFlexão

    Protected Overrides Sub LerEsforços()
        NfiEd = 0
        MyfiEd = Val(txtMyFiEd.Text)
        MzfiEd = Val(txtMzFiEd.Text)
    End Sub

End Class
