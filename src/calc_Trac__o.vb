''' <summary>
''' Tension member (opção1); mode (d) is Option4 with its load in TextBox1.
''' </summary>
Public Class calc_Tracção

    Private Sub Option_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged, Option2.CheckedChanged, Option3.CheckedChanged, Option4.CheckedChanged
        mostrarModos(Option1, Panel1, Option2, Panel2, Option3, Panel3, Option4, Panel4)
    End Sub

    Protected Overrides Sub Calcular()
        Dim caixaCarga As TextBox = If(Option4.Checked, TextBox1, Text1)
        If Not Entrada(caixaCarga, "Introduza o esforço axial actuante!", "Please enter a design axial load!") Then Exit Sub

        ' opção1_1: the load is given (modes a and d).
        opção1_1 = Option1.Checked Or Option4.Checked
        NfiEd = Val(caixaCarga.Text)
        ' A tension member has no class of section.
        classe = ""

        If opção1_1 Then
            ' Degree of utilisation against the resistance A·fy/γM,fi [kN] at t=0.
            u0 = NfiEd / (A * fy20 / (10 * gamaMfi))
            If u0 > kfy(20) Then
                mensagem = ptEn("O esforço axial é maior que o valor de cálculo da resistência à tracção no instante t=0 (=" & FormatarNum(calcNtrac(A, 20, fy20), 3) & " kN)," & vbCr & "usando as fórmulas da cláusula 4.2.3 da EN 1993-1-2!" & vbCr & vbCr & "Escolha outro perfil ou outro tipo de aço.", _
                                "The axial load is higher than the design tension resistance for time t=0 (=" & FormatarNum(calcNtrac(A, 20, fy20), 3) & " kN)" & vbCr & "from clause 4.2.3 of EN 1993-1-2!" & vbCr & vbCr & "Select another profile or take another yield strength.")
                MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
                Exit Sub
            End If
            temperatura_critica = tempcrit(u0)
            resultadoCarga(secção, ptEn("Esforço axial: ", "Design axial load: ") & FormatarNum(NfiEd, 3) & " kN", True)
        ElseIf Option2.Checked Then
            resultadoTemperatura(secção, ptEn("Esforço axial resistente: ", "Design tension force resistance: ") & FormatarNum(calcNtrac(A, temperatura_critica, fy20), 3) & " kN")
        End If
        Concluir(False)
    End Sub
End Class
