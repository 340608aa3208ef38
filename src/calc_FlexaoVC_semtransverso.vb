''' <summary>
''' Continuous beam without the shear interaction (MenuInicial RadioButton4,
''' dlgFlexãoVCTipoAnálise_semtransverso second choice, opção4c).
''' </summary>
Public Class calc_FlexãoVC_semtransverso

End Class
