''' <summary>
''' Compression member (opção2): length TextBox2 [mm], buckling length ratios txtBuckY/txtBuckZ
''' about y-y (Option4), z-z (Option5) or both, the critical one (RadioButton1); mode (d) is
''' RadioButton2 with its load in TextBox3.
''' </summary>
Public Class calc_Compressão

    Private Sub Option_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged, Option2.CheckedChanged, Option3.CheckedChanged, RadioButton2.CheckedChanged
        mostrarModos(Option1, Panel1, Option2, Panel2, Option3, Panel3, RadioButton2, Panel4)
    End Sub

    ''' <summary>
    ''' Only the ratio of the axis (or axes) checked is asked for.
    ''' </summary>
    Private Sub Eixo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Option4.CheckedChanged, Option5.CheckedChanged, RadioButton1.CheckedChanged
        txtBuckY.Enabled = Not Option5.Checked
        txtBuckZ.Enabled = Not Option4.Checked
    End Sub

    Protected Overrides Sub Calcular()
        Dim caixaCarga As TextBox = If(RadioButton2.Checked, TextBox3, Text1)
        Dim falta As String = ""
        If (txtBuckY.Enabled And Val(txtBuckY.Text) <= 0) Or (txtBuckZ.Enabled And Val(txtBuckZ.Text) <= 0) Then falta = ptEn("Introduza o coeficiente de encurvadura!", "Please enter the buckling length ratio!")
        If Val(TextBox2.Text) <= 0 Then falta = ptEn("Introduza o comprimento do elemento!", "Please enter the member length!")
        If Not Entrada(caixaCarga, "Introduza o esforço axial actuante!", "Please enter a design axial load!", falta) Then Exit Sub

        ' opção2_1: the load is given (modes a and d).
        opção2_1 = Option1.Checked Or RadioButton2.Checked
        NfiEd = Val(caixaCarga.Text)
        ' Buckling lengths [cm]
        lfiyc = Val(txtBuckY.Text) * Val(TextBox2.Text) / 10
        lfizc = Val(txtBuckZ.Text) * Val(TextBox2.Text) / 10
        ' The class of a section of one's own goes by its shape: I/H, rectangular or circular.
        classe = Str(ClasseCompr(ÍndicePerfil()))
        Dim cabeçalho As String = secção & ptEn(" (Classe", " (Class") & classe & ")"

        If opção2_1 Then
            If Val(classe) = 4 Then
                ' Class 4: the critical temperature of 350 ºC, if the user accepts it.
                If dlgClasse4ok.ShowDialog() <> DialogResult.OK Then Exit Sub
                temperatura_critica = 350
            Else
                temperatura_critica = calctempcomp(NfiEd)
                If mensagem <> "" Then Exit Sub
            End If
            resultadoCarga(cabeçalho, ptEn("Esforço axial: ", "Design axial load: ") & FormatarNum(NfiEd, 3) & " kN", Val(classe) <> 4)
        ElseIf Val(classe) = 4 Then
            mensagem = ptEn("Este perfil é de classe 4! O Elefir-EN só calcula o esforço axial resistente para secções de classe 1, 2 ou 3.", "This is a class 4 profile! Elefir-EN only calculates the design buckling resistance for class 1, 2 or 3 sections.")
            MsgBox(mensagem, vbExclamation, titulo)
            Exit Sub
        ElseIf Option2.Checked Then
            resultadoTemperatura(cabeçalho, ptEn("Esforço axial resistente: ", "Design buckling resistance: ") & FormatarNum(NmaxCompTemp(temperatura_critica), 3) & " kN")
        End If
        Concluir(False)
    End Sub
End Class
