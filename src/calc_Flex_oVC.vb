''' <summary>
''' Continuous beam with the shear interaction (MenuInicial RadioButton7, dlgFlexãoVCTipoAnálise
''' second choice, opção4b).
''' </summary>
Public Class calc_FlexãoVC

    Protected Overrides ReadOnly Property ComCorte() As Boolean
        Get
            Return True
        End Get
    End Property

End Class
