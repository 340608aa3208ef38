Imports System.IO

''' <summary>
''' The parametric fire from parameters the user gives: tlim (min), At, Af (m²), b (J/m²s½K), O
''' (m½) and qf,d (MJ/m²), in TextBox1 to TextBox6. Next runs the fire with them. Their .thermal
''' file is the header "#parametric curve userdefined 1.0" and the six texts on one TAB-separated
''' line.
''' </summary>
Public Class pUtilizador

    Private Function Caixas() As TextBox()
        Return New TextBox() {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6}
    End Function

    ''' <summary>
    ''' Reads a file written by Save (Dialog5 has checked its header). False, with a message, when
    ''' it cannot be read.
    ''' </summary>
    Public Function Open(ByVal FileName As String) As Boolean
        Try
            Using leitor As New StreamReader(FileName, System.Text.Encoding.Default)
                leitor.ReadLine()
                Dim valores() As String = leitor.ReadLine().Split(ChrW(9))
                For i As Integer = 0 To 5
                    Caixas()(i).Text = valores(i)
                Next
            End Using
            p_SaveAsUser_Changes = False
            Return True
        Catch ex As Exception
            MsgBox(ptEn("Ocorreu um erro ao tentar abrir o ficheiro. O ficheiro está corrompido ou não é um ficheiro térmico válido!", "An error occurred while trying to open the file. The file is corrupted or it is not a valid thermal file!"), MsgBoxStyle.Critical, ptEn("Erro", "Error"))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the file is written; False when the dialog is cancelled or the write fails.
    ''' </summary>
    Public Function Save() As Boolean
        SaveFileDialog1.Filter = ptEn("Ficheiros térmicos do Elefir-EN (*.thermal)|*.thermal|Todos os ficheiros (*.*)|*.*", "Elefir-EN thermal files (*.thermal)|*.thermal|All files (*.*)|*.*")
        If SaveFileDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Return False
        Try
            Using escritor As New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
                escritor.WriteLine("#parametric curve userdefined 1.0")
                escritor.WriteLine(String.Join(ChrW(9), Caixas().Select(Function(c) c.Text)))
            End Using
            p_SaveAsUser_Changes = False
            Return True
        Catch ex As Exception
            MsgBox(ptEn("Ocorreu um erro ao tentar guardar. Verifique se tem permissão de escrita!", "An error occurred while trying to save. Check if you have write permission!"), MsgBoxStyle.Critical, ptEn("Erro", "Error"))
            Return False
        End Try
    End Function

    Private Sub Caixa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged, TextBox5.TextChanged, TextBox6.TextChanged
        p_SaveAsUser_Changes = True
        ' Val reads only a dot as the decimal point.
        If sender.Text.Contains(",") Then
            sender.Text = sender.Text.Replace(",", ".")
            sender.SelectionStart = Len(sender.Text)
        End If
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        mensagem = ""
        If Caixas().Any(Function(c) Val(c.Text) <= 0) Then
            mensagem = ptEn("Introduza valores positivos para todos os parâmetros!", "Please enter positive values for all the parameters!")
        ElseIf Val(TextBox5.Text) < 0.02 Or Val(TextBox5.Text) > 0.2 Then
            mensagem = ptEn("Factor de abertura fora dos limites regulamentares: 0.02 < O < 0.20!", "Opening factor not allowed by regulation: 0.02 < O < 0.20!")
        End If
        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            Exit Sub
        End If
        If Not p_PerguntaGravar(p_SaveAsUser_Changes, AddressOf Save) Then Exit Sub
        p_tlim = Val(TextBox1.Text) / 60
        p_areat = Val(TextBox2.Text)
        p_area = Val(TextBox3.Text)
        p_b = Val(TextBox4.Text)
        p_O = Val(TextBox5.Text)
        p_qfd = Val(TextBox6.Text)
        p_qtd = p_qfd * p_area / p_areat
        p_Aquecimento(Me)
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Hide()
        Curvas.Show()
        Curvas.BringToFront()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Save()
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeToolStripMenuItem.Click
        relatorio2()
    End Sub

    Private Sub Menus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ExitToolStripMenuItem.Click, AboutToolStripMenuItem.Click, Me.FormClosing
        menuJanela(Me, sender, e)
    End Sub
End Class
