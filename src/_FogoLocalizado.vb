''' <summary>
''' Holds the shared state and routines for a localised-fire calculation: it saves and reopens the
''' fire's input files, derives the heat release rate curve over time, and turns that curve into
''' fire area, diameter and flame length series for charting. Everything works through module-level
''' variables rather than parameters, so the order of calls matters. calc_maxQ must run first to fix
''' fl_Qmax, tg, tdecay and tfinal. After it, calc_Q, calc_Lf and the graph_ functions read those
''' values for the fire selected by fl_CurSeparated. QfuncT picks the curve's source: a user-entered
''' time table, or a parametric growth, plateau and decay shape built from the fire load.
''' fl_OpenFile and the two save routines share one text layout whose line order must stay matched.
''' </summary>
Module _FogoLocalizado

    ''' <summary>
    ''' Arrays declared with this bound have indices 0 to 7, so eight slots. The shown routines
    ''' address fires from index 1 upwards: fl_CurSeparated starts at 1, and the parametric curve is
    ''' always stored at index 1.
    ''' </summary>
    Public Const fl_MaxNumFL As Integer = 7 '8 incêndios - 1 principal + 7 sobrepostos
    ' variáveis gerais
    Public fl_Av, fl_qfd, fl_H, fl_heq, fl_talfa, fl_RHRf, tg, tdecay, tfinal As Double

    ' variáveis para cada objecto
    Public fl_Afi(fl_MaxNumFL) As Double
    Public fl_AvisarLf(fl_MaxNumFL) As Boolean
    Public fl_LfPeek(fl_MaxNumFL) As Double
    Public fl_Definido(fl_MaxNumFL) As Boolean
    Public fl_Definido_Afi(fl_MaxNumFL) As Boolean
    ''' <summary>
    ''' fl_Q is overwritten every second by the loops as scratch for the current rate; fl_Lf holds
    ''' the largest flame length found by calc_Lf.
    ''' </summary>
    Public fl_Q(fl_MaxNumFL), fl_D(fl_MaxNumFL), fl_Lf(fl_MaxNumFL) As Double
    ''' <summary>
    ''' Filled by graph_Area and graph_Diam with the largest area and diameter seen over the run for
    ''' the current fire; each call resets its own entry to 0 first.
    ''' </summary>
    Public fl_MaxArea(fl_MaxNumFL), fl_MaxDiam(fl_MaxNumFL) As Double
    Public fl_Area(fl_MaxNumFL) As Double
    ''' <summary>
    ''' Cleared to all False at the start of every fl_Calcular run.
    ''' </summary>
    Public fl_MaxAreaFlag(fl_MaxNumFL) As Boolean
    ''' <summary>
    ''' Peak rate in the same units calc_Q returns (table values times 1,000,000), set by calc_maxQ.
    ''' </summary>
    Public fl_Qmax(fl_MaxNumFL) As Double
    ''' <summary>
    ''' One rate table per fire, each shaped like tabelaQ. When more than one fire is defined,
    ''' calc_Q, calc_maxQ and graph_Q first copy the current fire's table into tabelaQ, so tabelaQ
    ''' only describes whichever fire fl_CurSeparated selects at that moment.
    ''' </summary>
    Public TabelasQ(fl_MaxNumFL) As Object

    'valor constantes para o input dos objectos
    Public fl_NumSeparated As Integer = 1
    ''' <summary>
    ''' Selects which fire the per-fire arrays and tables refer to. The calculation routines read it
    ''' but never change it, so callers set it before each call.
    ''' </summary>
    Public fl_CurSeparated As Integer = 1

    ' valores para calcular a correcção do não atingir o teto
    Public fl_ChamaAtingeTecto(fl_MaxNumFL) As Boolean
    Public fl_r(fl_MaxNumFL) As Double 'valor de r ou z: dependendo da situação.
    Public fl_gama, fl_tmax, fl_Qc, fl_z0, fl_zl As Double
    Public fl_z, fl_Lh, fl_Qh, fl_Qd, fl_y As Double
    Public fl_HFlag, fl_HFlagContinue As Boolean
    ''' <summary>
    ''' Seconds, written by calc_Lf. fl_Lf_t is when the largest flame length was first reached;
    ''' fl_Lf_H_t is when the running maximum first exceeded fl_H, with 0 taken to mean the ceiling
    ''' was never reached.
    ''' </summary>
    Public fl_Lf_H_t(fl_MaxNumFL) As Double
    Public fl_Lf_t(fl_MaxNumFL) As Double

    ' max Lh calc
    Public fl_Lhmax(fl_MaxNumFL), fl_Lhmax_t(fl_MaxNumFL) As Double

    ''' <summary>
    ''' Row 0 holds times in minutes and row 1 holds rates that calc_Q multiplies by 1,000,000. It
    ''' starts as a single zero column, which calc_maxQ turns into tfinal 0, so the loops then run
    ''' no steps.
    ''' </summary>
    Public tabelaQ(,) As Double = New Double(1, 0) {}
    ''' <summary>
    ''' True when the curve comes from a user table (header qfunct=1), False for the parametric
    ''' curve. It also decides which change flag fl_OferecerGravar checks.
    ''' </summary>
    Public QfuncT As Boolean = False


    ' variáveis para "guardar como"
    Public fl_SaveAsUser_Changes As Boolean = True
    Public fl_SaveAsQfunct_Changes As Boolean = True
    Public fl_SaveAsMultiple As Boolean = True

    ''' <summary>
    ''' Writes the parametric-mode inputs, taken straight from the fl_Incêndio form, as a
    ''' tab-separated text file, then a final line holding RouZ. Returns True on success; if writing
    ''' throws, it shows a message and returns False.
    ''' </summary>
    Function fl_SaveAsUser(ByVal Filename As String, ByVal AtingeTecto As Boolean, ByVal RouZ As String) As Boolean
        ' guardar como utilizador
        Try
            ' An empty name writes nothing, yet still clears the change flag and returns True.
            If Filename <> "" Then
                ' False overwrites any existing file. Encoding.Default matches the reader in
                ' fl_OpenFile, so accented text round-trips on the same machine.
                Using oWrite As IO.StreamWriter = New IO.StreamWriter(Filename, False, Text.Encoding.Default)
                    oWrite.WriteLine("#localized fire 1.0")
                    ' The first field of this line tells fl_OpenFile which form gets the value on
                    ' the last line; qfunct=0 tells it to read the form layout below.
                    If AtingeTecto Then
                        oWrite.WriteLine("hasemi" & vbTab & "qfunct=0")
                    Else
                        oWrite.WriteLine("heskestad" & vbTab & "qfunct=0")
                    End If
                    With fl_Incêndio

                        ' fl_OpenFile reads the following lines back one by one, by position.
                        ' Adding, removing or reordering a field here needs the same change there,
                        ' or files will load into the wrong controls. Booleans go out through
                        ' Bool2Num and come back through Num2Bool.
                        oWrite.WriteLine(.ComboBox1.SelectedIndex & vbTab & .ComboBox2.SelectedIndex & vbTab & .ComboBox2.Text & vbTab & .TextBox16.Text & vbTab & .TextBox11.Text)
                        oWrite.WriteLine(.TextBox19.Text & vbTab & Bool2Num(.RadioButton5.Checked) & vbTab & .TextBox17.Text & vbTab & Bool2Num(.RadioButton6.Checked) & vbTab & .TextBox21.Text)
                        oWrite.WriteLine(Bool2Num(.RadioButton7.Checked) & vbTab & Bool2Num(.RadioButton8.Checked) & vbTab & .TextBox20.Text & vbTab & .TextBox18.Text)
                        oWrite.WriteLine(Bool2Num(.CheckBox1.Checked) & vbTab & .TextBox1.Text)
                        oWrite.WriteLine(Bool2Num(.CheckBox2.Checked) & vbTab & .TextBox2.Text & vbTab & Bool2Num(.RadioButton1.Checked) & vbTab & Bool2Num(.RadioButton2.Checked))
                        oWrite.WriteLine(Bool2Num(.CheckBox3.Checked) & vbTab & .TextBox3.Text)
                        oWrite.WriteLine(Bool2Num(.CheckBox4.Checked) & vbTab & .TextBox4.Text)
                        oWrite.WriteLine(Bool2Num(.CheckBox5.Checked) & vbTab & .TextBox5.Text)
                        oWrite.WriteLine(Bool2Num(.CheckBox6.Checked) & vbTab & .TextBox6.Text)
                        oWrite.WriteLine(Bool2Num(.CheckBox7.Checked) & vbTab & .TextBox7.Text)
                        oWrite.WriteLine(Bool2Num(.CheckBox8.Checked) & vbTab & .TextBox8.Text)
                        oWrite.WriteLine(Bool2Num(.CheckBox9.Checked) & vbTab & .TextBox9.Text)
                        oWrite.WriteLine(Bool2Num(.CheckBox10.Checked) & vbTab & .TextBox10.Text & vbTab & Bool2Num(.CheckBox11.Checked))
                        oWrite.WriteLine(.TextBox14.Text & vbTab & .TextBox15.Text)
                        oWrite.WriteLine(.TextBox12.Text)
                        oWrite.WriteLine(Bool2Num(.RadioButton3.Checked) & vbTab & Bool2Num(.RadioButton4.Checked) & vbTab & .TextBox13.Text)
                    End With
                    ' The r= or z= prefix is only a label. The reader takes the second
                    ' "="-separated field and puts it in the form chosen by the model name on the
                    ' second line, not by this prefix.
                    If AtingeTecto Then
                        oWrite.WriteLine("r=" & RouZ)
                    Else
                        oWrite.WriteLine("z=" & RouZ)
                    End If

                    oWrite.Close()
                End Using
            End If
            fl_SaveAsUser_Changes = False
            Return True

        Catch ex As Exception
            If My.Settings.UserLanguagePreference = "pt" Then
                err_mensagem = "Ocorreu um erro ao tentar guardar." & vbCrLf & vbCrLf & "Verifique se tem permissão de escrita!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                err_mensagem = "An error occurred while trying to save." & vbCrLf & vbCrLf & "Check if you have write permission!"
            End If
            If My.Settings.UserLanguagePreference = "pt" Then
                MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
            End If
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Writes the table-mode inputs: the rate table from the fl_xlQ grid as "minutes;rate;" lines
    ''' closed by end_table, then one tab-separated line from fl_Utilizador2 and the r= or z= line.
    ''' Success and failure behave as in fl_SaveAsUser.
    ''' </summary>
    Function fl_SaveAsQfunct(ByVal Filename As String, ByVal AtingeTecto As Boolean, ByVal RouZ As String) As Boolean
        ' guardar como quando já foram efectuados cálculos (ler tabela do Q) e as propriedades do compartimento
        '  estão definidas noutra ficha
        Try
            If Filename <> "" Then
                Using oWrite As IO.StreamWriter = New IO.StreamWriter(Filename, False, Text.Encoding.Default)
                    oWrite.WriteLine("#localized fire 1.0")
                    If AtingeTecto Then
                        oWrite.WriteLine("hasemi" & vbTab & "qfunct=1")
                    Else
                        oWrite.WriteLine("heskestad" & vbTab & "qfunct=1")
                    End If
                    With fl_xlQ
                        Dim StrMins, StrQ As String
                        Dim CNT As Short

                        ' The loop stops one short of RowCount, so the grid's final row is never
                        ' written.
                        For CNT = 0 To .DataGridView1.RowCount - 2
                            StrMins = (.DataGridView1.Rows(CNT).Cells(0).Value)
                            StrQ = (.DataGridView1.Rows(CNT).Cells(1).Value)
                            ' In Visual Basic a cell value of Nothing also compares equal to "",
                            ' so empty and unset cells both become "0" and the reader always finds
                            ' two numbers.
                            If StrMins = "" Then StrMins = "0"
                            If StrQ = "" Then StrQ = "0"
                            oWrite.WriteLine(StrMins & ";" & StrQ & ";")
                        Next
                    End With
                    ' Sentinel that ends the table loop in fl_OpenFile; any line containing it
                    ' stops the read.
                    oWrite.WriteLine("end_table")
                    With fl_Utilizador2

                        ' comp não definida
                        oWrite.WriteLine(.TextBox8.Text & vbTab & Bool2Num(.RadioButton1.Checked) & vbTab & .TextBox7.Text & vbTab & Bool2Num(.RadioButton2.Checked) & vbTab & .TextBox1.Text)
                    End With

                    If AtingeTecto Then
                        oWrite.WriteLine("r=" & RouZ)
                    Else
                        oWrite.WriteLine("z=" & RouZ)
                    End If

                    oWrite.Close()
                End Using
            End If
            fl_SaveAsQfunct_Changes = False
            Return True

        Catch ex As Exception
            If My.Settings.UserLanguagePreference = "pt" Then
                err_mensagem = "Ocorreu um erro ao tentar guardar." & vbCrLf & vbCrLf & "Verifique se tem permissão de escrita!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                err_mensagem = "An error occurred while trying to save." & vbCrLf & vbCrLf & "Check if you have write permission!"
            End If
            If My.Settings.UserLanguagePreference = "pt" Then
                MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
            End If
        End Try
        Return False
    End Function

    ''' <summary>
    ''' With one fire and unsaved changes, asks whether to save the thermal data and saves through
    ''' SaveAs, the flame form's own dialog. False when the user asked to save and did not.
    ''' </summary>
    Function fl_OferecerGravar(ByVal SaveAs As Func(Of Boolean)) As Boolean
        ' QfuncT decides which of the two change flags applies, so after opening a table file only
        ' table edits count as unsaved.
        If QfuncT Then Return p_PerguntaGravar(fl_SaveAsQfunct_Changes, SaveAs)
        Return p_PerguntaGravar(fl_SaveAsUser_Changes, SaveAs)
    End Function

    ''' <summary>
    ''' Heats the steel under the localised fire and hands on to the results. A flame reaching the
    ''' ceiling (Hasemi) uses the fl_ routines, with the flux of every fire; one that does not
    ''' (Heskestad) uses the routines of the nominal curves, whose gas temperature is then
    ''' tetafogolocal at the height fl_z.
    ''' </summary>
    Sub fl_Calcular(ByVal Hasemi As Boolean, ByVal Janela As Form)
        ' Both flags are checked after the calculations below. Clearing them here keeps a stop
        ' request left over from an earlier run from cancelling this one.
        fl_HFlag = False
        fl_HFlagContinue = False
        ' Each run grows the fire areas again from the start.
        ReDim fl_MaxAreaFlag(fl_MaxNumFL)
        ' Cleared so the message box below shows only warnings produced during this run.
        mensagem = ""

        ' Within each branch, when both a temperature option and a time option are set, the
        ' critical temperature is computed from the current critical time first. The time is then
        ' recomputed from that new temperature.
        If Hasemi Then
            If protecção = False And (opção7 = True Or calctemp = True) Then temperatura_critica = fl_temperaturasprot(tempo_critico)
            If protecção = False And (opção8 = True Or calctempo = True) Then tempo_critico = fl_temposprot(temperatura_critica)
            If protecção = True And (opção7 = True Or calctemp = True) Then temperatura_critica = fl_temperaturaprot(tempo_critico)
            If protecção = True And (opção8 = True Or calctempo = True) Then tempo_critico = fl_tempoprot(temperatura_critica)
        Else
            If protecção = False And (opção7 = True Or calctemp = True) Then temperatura_critica = temperaturasprot(tempo_critico)
            If protecção = False And (opção8 = True Or calctempo = True) Then tempo_critico = temposprot(temperatura_critica)
            If protecção = True And (opção7 = True Or calctemp = True) Then temperatura_critica = temperaturaprot(tempo_critico)
            If protecção = True And (opção8 = True Or calctempo = True) Then tempo_critico = tempoprot(temperatura_critica)
        End If

        ' A pending message takes priority and leaves the window open. Otherwise a raised fl_HFlag
        ' without fl_HFlagContinue abandons the run silently. Only a clean run hides Janela and
        ' goes on to the mechanical response.
        If mensagem <> "" Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
        ElseIf fl_HFlag = True And fl_HFlagContinue = False Then
            Exit Sub
        Else
            Janela.Hide()
            Curvas.CalcMechanicResponse(enumMechanicResponseType.Localized)
        End If
    End Sub

    ''' <summary>
    ''' Reads a file written by fl_SaveAsUser or fl_SaveAsQfunct back into the forms, sets QfuncT
    ''' from the second line and clears the matching change flag. Returns True on success. A wrong
    ''' header, or any read or conversion that throws, shows a message and returns False; an empty
    ''' name also returns False.
    ''' </summary>
    Function fl_OpenFile(ByVal Filename As String) As Boolean
        '-------------------------------
        '------      ABRIR       -------
        '-------------------------------
        Try
            ' abrir ficheiro para compartimento
            If Filename <> "" Then
                Using ireader As IO.StreamReader = New IO.StreamReader(Filename, Text.Encoding.Default)
                    Dim strPrimeiraLinha, s As String
                    Dim strSeparado() As String

                    s = ireader.ReadLine

                    ' verificar o ficheiro termico
                    If s.ToLower <> "#localized fire 1.0" Then
                        If My.Settings.UserLanguagePreference = "pt" Then
                            err_mensagem = "Ficheiro térmico inválido!"
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            err_mensagem = "Invalid thermal file!"
                        End If
                        If My.Settings.UserLanguagePreference = "pt" Then
                            MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
                        End If
                        If My.Settings.UserLanguagePreference = "en" Then
                            MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
                        End If
                        Exit Try
                    End If

                    ' descobrir o tipo de ficheiro: faz ou não parte do "multiplo quarto".
                    strPrimeiraLinha = ireader.ReadLine

                    ' Field 0 names the model (hasemi or heskestad) and is read again after the
                    ' body to choose the form for the last line; field 1 picks the body layout. A
                    ' line without a tab makes strSeparado(1) throw, which ends in the
                    ' corrupt-file message.
                    strSeparado = strPrimeiraLinha.Split(vbTab)

                    Select Case strSeparado(1)
                        Case "qfunct=0"
                            ' utilizador, mostrar
                            QfuncT = False

                            With fl_Incêndio 'Utilizador
                                .LoadMe(False)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                ' The text is converted implicitly to an index. A non-numeric
                                ' field or an out-of-range index throws and lands in the error
                                ' message.
                                .ComboBox1.SelectedIndex = strSeparado(0)
                                .ComboBox2.SelectedIndex = strSeparado(1)
                                .ComboBox2.Text = strSeparado(2)
                                .TextBox16.Text = strSeparado(3)
                                .TextBox11.Text = strSeparado(4)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .TextBox19.Text = strSeparado(0)
                                .RadioButton5.Checked = Num2Bool(strSeparado(1))
                                .TextBox17.Text = strSeparado(2)
                                .RadioButton6.Checked = Num2Bool(strSeparado(3))
                                .TextBox21.Text = strSeparado(4)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .RadioButton7.Checked = Num2Bool(strSeparado(0))
                                .RadioButton8.Checked = Num2Bool(strSeparado(1))
                                .TextBox20.Text = strSeparado(2)
                                .TextBox18.Text = strSeparado(3)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox1.Checked = Num2Bool(strSeparado(0)) : .TextBox1.Text = strSeparado(1)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox2.Checked = Num2Bool(strSeparado(0))
                                .TextBox2.Text = strSeparado(1)
                                .RadioButton1.Checked = Num2Bool(strSeparado(2))
                                .RadioButton2.Checked = Num2Bool(strSeparado(3))

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox3.Checked = Num2Bool(strSeparado(0)) : .TextBox3.Text = strSeparado(1)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox4.Checked = Num2Bool(strSeparado(0)) : .TextBox4.Text = strSeparado(1)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox5.Checked = Num2Bool(strSeparado(0)) : .TextBox5.Text = strSeparado(1)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox6.Checked = Num2Bool(strSeparado(0)) : .TextBox6.Text = strSeparado(1)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox7.Checked = Num2Bool(strSeparado(0)) : .TextBox7.Text = strSeparado(1)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox8.Checked = Num2Bool(strSeparado(0)) : .TextBox8.Text = strSeparado(1)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox9.Checked = Num2Bool(strSeparado(0)) : .TextBox9.Text = strSeparado(1)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .CheckBox10.Checked = Num2Bool(strSeparado(0))
                                .TextBox10.Text = strSeparado(1)
                                .CheckBox11.Checked = Num2Bool(strSeparado(2))

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .TextBox14.Text = strSeparado(0)
                                .TextBox15.Text = strSeparado(1)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .TextBox12.Text = strSeparado(0)

                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)
                                .RadioButton3.Checked = Num2Bool(strSeparado(0))
                                .RadioButton4.Checked = Num2Bool(strSeparado(1))
                                .TextBox13.Text = strSeparado(2)
                            End With
                        Case "qfunct=1"
                            QfuncT = True
                            ' tabela, ler

                            With fl_xlQ
                                ' The grid is cut to a single row before appending, so rows from
                                ' an earlier file do not remain.
                                .DataGridView1.RowCount = 1
                                Do
                                    s = ireader.ReadLine
                                    ' Reaching the end of the file without end_table also ends the
                                    ' table. The next ReadLine then returns Nothing, so the Split
                                    ' below throws and the file is reported as corrupt.
                                    If s Is Nothing Then Exit Do
                                    If s.Contains("end_table") Then Exit Do
                                    ' Adding a trailing ";" and turning tabs into ";" lets both
                                    ' saved "min;Q;" lines and tab-separated tables split the same
                                    ' way. A line with only one value still yields an empty second
                                    ' field instead of throwing.
                                    If s.EndsWith(";") = False Then s = s & ";"
                                    s = s.Replace(vbTab, ";")
                                    strSeparado = s.Split(";")
                                    ' Only the two columns: Mono's grid fails on the empty token
                                    ' after the last ";".
                                    .DataGridView1.Rows.Add(strSeparado(0), strSeparado(1))
                                Loop Until s Is Nothing
                            End With

                            With fl_Utilizador2
                                s = ireader.ReadLine
                                strSeparado = s.Split(vbTab)

                                .TextBox8.Text = strSeparado(0)
                                .RadioButton1.Checked = Num2Bool(strSeparado(1))
                                .TextBox7.Text = strSeparado(2)
                                .RadioButton2.Checked = Num2Bool(strSeparado(3))
                                .TextBox1.Text = strSeparado(4)
                            End With
                    End Select

                    ' The second line is split again because strSeparado was reused for the body.
                    ' Its field 0 now decides which form receives the value after "=".
                    strSeparado = strPrimeiraLinha.Split(vbTab)
                    Select Case strSeparado(0)
                        Case "hasemi"
                            s = ireader.ReadLine
                            strSeparado = Split(s, "=")
                            fl_AtingeTecto.TextBox1.Text = strSeparado(1)
                        Case "heskestad"
                            s = ireader.ReadLine
                            strSeparado = Split(s, "=")
                            fl_nAtingeTecto.TextBox1.Text = strSeparado(1)
                    End Select

                    ' Only the flag of the format just loaded is cleared; the other keeps its
                    ' state.
                    If QfuncT Then
                        fl_SaveAsQfunct_Changes = False
                    Else
                        fl_SaveAsUser_Changes = False                     ' calculado a false porque em iCalcFLsim_Click tem um 'guardar automático'

                    End If
                    Return True
                End Using
            End If
        Catch ex As Exception
            If My.Settings.UserLanguagePreference = "pt" Then
                err_mensagem = "Ocorreu um erro ao tentar abrir o ficheiro." & vbCrLf & vbCrLf & "O ficheiro está corrompido ou não é um ficheiro de compartimento válido!"
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                err_mensagem = "An error occurred while trying to open the file." & vbCrLf & vbCrLf & "The file is corrupted or it is not a valid compartment file!"
            End If
            If My.Settings.UserLanguagePreference = "pt" Then
                MsgBox(err_mensagem, MsgBoxStyle.Critical, "Erro")
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                MsgBox(err_mensagem, MsgBoxStyle.Critical, "Error")
            End If
        End Try

    End Function

    ''' <summary>
    ''' Builds the chart table of fire area against time for fl_CurSeparated. It steps the rate
    ''' curve one second at a time and samples every 12 s. Row 0 holds the series name in both
    ''' columns; each later row holds minutes and area. It also records the largest area in
    ''' fl_MaxArea.
    ''' </summary>
    Function graph_Area()
        ' inicialização das variáveis

        Dim Qmax, Af, Afi, Dfl As Double
        Dim blnMax As Boolean = False
        Dim t(tfinal), Area_t(tfinal), Diam_t(tfinal) As Double

        fl_MaxArea(fl_CurSeparated) = 0

        ' cálculo da tabela Lf...Q
        Dim CNT As Long
        Dim Max, B As Double

        ' In table mode calc_maxQ does not set tdecay, so a zero falls back to tfinal and the area
        ' may grow for the whole fire.
        Max = tdecay
        If Max = 0 Then Max = tfinal

        For CNT = 0 To tfinal - 1
            fl_Q(fl_CurSeparated) = calc_Q(CNT)

            t(CNT) = CNT
            ' Area follows the rate only while growing. Once the cap is hit, or after tdecay, Af
            ' keeps its last value, so during decay the area stays at its maximum. Parametric
            ' example: fl_RHRf 400 turns a rate of 1,000,000 into Af = 1,000,000 / 400,000 = 2.5,
            ' capped at fl_Qmax(1) / 400,000.
            If blnMax = False And CNT < Max Then
                If QfuncT Then
                    ' Scales the rate to the peak: at half of fl_Qmax the area is half of fl_Afi,
                    ' and the peak rate gives exactly fl_Afi.
                    Af = fl_Q(fl_CurSeparated) / (fl_Qmax(fl_CurSeparated) / fl_Afi(fl_CurSeparated))
                    If Af >= fl_Afi(fl_CurSeparated) Then
                        Af = fl_Afi(fl_CurSeparated)
                        blnMax = True
                    End If
                Else
                    Af = fl_Q(fl_CurSeparated) / (fl_RHRf * 1000)
                    If Af >= fl_Qmax(1) / (fl_RHRf * 1000) Then
                        Af = fl_Qmax(1) / (fl_RHRf * 1000)
                        blnMax = True
                    End If
                End If
            End If
            fl_MaxArea(fl_CurSeparated) = Math.Max(fl_MaxArea(fl_CurSeparated), Af)
            Dfl = Math.Sqrt(4 * Af / Math.PI)
            Area_t(CNT) = Af

        Next CNT

        Dim tabela_final(,) As Object
        ' One header row plus one row per 12-second sample, in two columns (minutes, value).
        ReDim tabela_final(tfinal / 12 + 1, 1)

        ' preencher o cabeçalho
        If My.Settings.UserLanguagePreference = "pt" Then
            If fl_NumSeparated > 1 Then
                tabela_final(0, 0) = "Área do incêndio " & fl_CurSeparated & " (Afi)"
                tabela_final(0, 1) = "Área do incêndio " & fl_CurSeparated & " (Afi)"
            Else
                tabela_final(0, 0) = "Área do incêndio (Afi)"
                tabela_final(0, 1) = "Área do incêndio (Afi)"
            End If
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            If fl_NumSeparated > 1 Then
                tabela_final(0, 0) = "Area of the fire " & fl_CurSeparated & " (Afi)"
                tabela_final(0, 1) = "Area of the fire " & fl_CurSeparated & " (Afi)"
            Else
                tabela_final(0, 0) = "Area of the fire (Afi)"
                tabela_final(0, 1) = "Area of the fire (Afi)"
            End If
        End If

        ' Cnt is always a multiple of 12 here, so Cnt / 12 + 1 is a whole row number: second 0
        ' goes to row 1 and second 12 to row 2. Times are shown in minutes.
        For Cnt = 0 To tfinal - 1 Step 12

            tabela_final(Cnt / 12 + 1, 0) = t(Cnt) / 60
            tabela_final(Cnt / 12 + 1, 1) = Area_t(Cnt)

        Next

        Return tabela_final
    End Function

    ''' <summary>
    ''' Same stepping and sampling as graph_Area, but charts the equivalent circular diameter
    ''' sqrt(4·Af/π) and keeps its maximum in fl_MaxDiam. An area of 2.5 gives about 1.78.
    ''' </summary>
    Function graph_Diam()
        ' inicialização das variáveis

        Dim Qmax, Af, Dfl As Double
        Dim blnMax As Boolean = False
        Dim t(tfinal), Diam_t(tfinal), Area_t(tfinal) As Double

        fl_MaxDiam(fl_CurSeparated) = 0

        ' cálculo da tabela Lf...Q
        Dim CNT As Long
        Dim Max, B As Double

        Max = tdecay
        If Max = 0 Then Max = tfinal

        For CNT = 0 To tfinal - 1
            fl_Q(fl_CurSeparated) = calc_Q(CNT)

            t(CNT) = CNT
            If blnMax = False And CNT < Max Then
                If QfuncT Then
                    Af = fl_Q(fl_CurSeparated) / (fl_Qmax(fl_CurSeparated) / fl_Afi(fl_CurSeparated))
                    If Af >= fl_Afi(fl_CurSeparated) Then
                        Af = fl_Afi(fl_CurSeparated)
                        blnMax = True
                    End If
                Else
                    Af = fl_Q(fl_CurSeparated) / (fl_RHRf * 1000)
                    If Af >= fl_Qmax(1) / (fl_RHRf * 1000) Then
                        Af = fl_Qmax(1) / (fl_RHRf * 1000)
                        blnMax = True
                    End If
                End If
            End If
            ' Computed from the held Af, so the diameter also stays at its maximum once the area
            ' stops growing.
            Dfl = Math.Sqrt(4 * Af / Math.PI)
            fl_MaxDiam(fl_CurSeparated) = Math.Max(fl_MaxDiam(fl_CurSeparated), Dfl)
            Diam_t(CNT) = Dfl

        Next CNT

        Dim tabela_final(,) As Object
        ReDim tabela_final(tfinal / 12 + 1, 1)

        ' preencher o cabeçalho
        If My.Settings.UserLanguagePreference = "pt" Then
            If fl_NumSeparated > 1 Then
                tabela_final(0, 0) = "Diâmetro do incêndio " & fl_CurSeparated & " (D)"
                tabela_final(0, 1) = "Diâmetro do incêndio " & fl_CurSeparated & " (D)"
            Else
                tabela_final(0, 0) = "Diâmetro do incêndio (D)"
                tabela_final(0, 1) = "Diâmetro do incêndio (D)"
            End If
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            If fl_NumSeparated > 1 Then
                tabela_final(0, 0) = "Diameter of the fire " & fl_CurSeparated & " (D)"
                tabela_final(0, 1) = "Diameter of the fire " & fl_CurSeparated & " (D)"
            Else
                tabela_final(0, 0) = "Diameter of the fire (D)"
                tabela_final(0, 1) = "Diameter of the fire (D)"
            End If
        End If

        For Cnt = 0 To tfinal - 1 Step 12

            tabela_final(Cnt / 12 + 1, 0) = t(Cnt) / 60
            tabela_final(Cnt / 12 + 1, 1) = Diam_t(Cnt)

        Next

        Return tabela_final
    End Function

    ''' <summary>
    ''' Charts flame length against time for fl_CurSeparated. It uses the same area rule as
    ''' graph_Area and the length -1.02·D + 0.0148·Q^0.4, with Q in the units calc_Q returns.
    ''' Example: a rate of 4,000,000 and an area of 10 give D ≈ 3.57 and a length of about -3.64 +
    ''' 6.47 ≈ 2.83.
    ''' </summary>
    Function graph_Lf()

        Dim Qmax, Af, Lf_t, Dfl As Double
        Dim blnMax As Boolean = False
        Dim t(tfinal), Diam_t(tfinal), TempoCont_t(tfinal), Lf As Double

        ' cálculo da tabela Lf...Q
        Dim CNT As Long
        Dim Max, B As Double


        Max = tdecay
        If Max = 0 Then Max = tfinal

        For CNT = 0 To tfinal - 1
            fl_Q(fl_CurSeparated) = calc_Q(CNT)

            t(CNT) = CNT
            If blnMax = False And CNT < Max Then
                If QfuncT Then
                    Af = fl_Q(fl_CurSeparated) / (fl_Qmax(fl_CurSeparated) / fl_Afi(fl_CurSeparated))
                    If Af >= fl_Afi(fl_CurSeparated) Then
                        Af = fl_Afi(fl_CurSeparated)
                        blnMax = True
                    End If
                Else
                    Af = fl_Q(fl_CurSeparated) / (fl_RHRf * 1000)
                    If Af >= fl_Qmax(1) / (fl_RHRf * 1000) Then
                        Af = fl_Qmax(1) / (fl_RHRf * 1000)
                        blnMax = True
                    End If
                End If
            End If
            Dfl = Math.Sqrt(4 * Af / Math.PI)
            Diam_t(CNT) = -1.02 * Dfl + 0.0148 * (fl_Q(fl_CurSeparated) ^ 0.4)
            ' A negative length is charted as zero.
            If Diam_t(CNT) < 0 Then Diam_t(CNT) = 0
            ' The ceiling height is constant and is charted as a flat second series.
            TempoCont_t(CNT) = fl_H
        Next CNT

        ' Criação da tabelas finais

        Dim tabela_final(,) As Object
        ReDim tabela_final(tfinal / 12 + 1, 1)

        ' preencher o cabeçalho
        If fl_Lf(fl_CurSeparated) + 2 < fl_H And fl_NumSeparated = 1 Then

            If My.Settings.UserLanguagePreference = "pt" Then
                If fl_NumSeparated > 1 Then
                    tabela_final(0, 0) = "Comprimento da chama " & fl_CurSeparated & " (Lf)"
                    tabela_final(0, 1) = "Comprimento da chama " & fl_CurSeparated & " (Lf)"
                Else
                    tabela_final(0, 0) = "Comprimento da chama (Lf)"
                    tabela_final(0, 1) = "Comprimento da chama (Lf)"
                End If
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                If fl_NumSeparated > 1 Then
                    tabela_final(0, 0) = "Flame Length " & fl_CurSeparated & " (Lf)"
                    tabela_final(0, 1) = "Flame Length " & fl_CurSeparated & " (Lf)"
                Else
                    tabela_final(0, 0) = "Flame Length (Lf)"
                    tabela_final(0, 1) = "Flame Length (Lf)"
                End If
            End If
            For Cnt = 0 To tfinal - 1 Step 12

                tabela_final(Cnt / 12 + 1, 0) = t(Cnt) / 60
                tabela_final(Cnt / 12 + 1, 1) = Diam_t(Cnt)

            Next

        Else
            ' Redimensioned to four columns: minutes and flame length, then minutes again and
            ' fl_H.
            ReDim tabela_final(tfinal / 12 + 1, 3)
            If My.Settings.UserLanguagePreference = "pt" Then
                If fl_NumSeparated > 1 Then
                    tabela_final(0, 0) = "Comprimento da chama " & fl_CurSeparated & " (Lf)"
                    tabela_final(0, 1) = "Comprimento da chama " & fl_CurSeparated & " (Lf)"
                Else
                    tabela_final(0, 0) = "Comprimento da chama (Lf)"
                    tabela_final(0, 1) = "Comprimento da chama (Lf)"
                End If

                tabela_final(0, 2) = "Tecto (H)"
                tabela_final(0, 3) = "Tecto (H)"

            End If
            If My.Settings.UserLanguagePreference = "en" Then
                If fl_NumSeparated > 1 Then
                    tabela_final(0, 0) = "Flame Length " & fl_CurSeparated & " (Lf)"
                    tabela_final(0, 1) = "Flame Length " & fl_CurSeparated & " (Lf)"
                Else
                    tabela_final(0, 0) = "Flame Length (Lf)"
                    tabela_final(0, 1) = "Flame Length (Lf)"
                End If
                tabela_final(0, 2) = "Ceiling (H)"
                tabela_final(0, 3) = "Ceiling (H)"
            End If

            For Cnt = 0 To tfinal - 1 Step 12

                tabela_final(Cnt / 12 + 1, 0) = t(Cnt) / 60
                tabela_final(Cnt / 12 + 1, 1) = Diam_t(Cnt)

                tabela_final(Cnt / 12 + 1, 2) = t(Cnt) / 60
                tabela_final(Cnt / 12 + 1, 3) = TempoCont_t(Cnt)
            Next
        End If

        Return tabela_final
    End Function

    ''' <summary>
    ''' Builds the chart table of the heat release rate in the user table's units. Table values are
    ''' copied as entered; parametric values are divided by 1,000,000, rounded to four decimals and
    ''' sampled every 12 s.
    ''' </summary>
    Function graph_Q()
        Dim Info(0, 1) As Object
        Dim CNT As Long
        ' verifica se é qfunct=1 ou =0
        If QfuncT Then
            ' Info is two columns wide, with one header row plus one row per table entry.
            If fl_NumSeparated > 1 Then tabelaQ = TabelasQ(fl_CurSeparated)
            Info = (New Object(tabelaQ.GetLength(1) + 1, 1) {})
            If fl_NumSeparated > 1 Then
                Info(0, 0) = "RHR " & fl_CurSeparated & "               "
                Info(0, 1) = "RHR " & fl_CurSeparated & "               "
            Else
                Info(0, 0) = "RHR                 "
                Info(0, 1) = "RHR                 "
            End If

            For CNT = 0 To tabelaQ.GetLength(1) - 1
                Info(CNT + 1, 0) = tabelaQ(0, CNT)
                Info(CNT + 1, 1) = tabelaQ(1, CNT)
            Next

        Else
            Dim Tempo, y As Double


            Dim Qt2, QFO, Q1, Q2, Tg2, Tmax, Et, Tg, Et2, Tmax2 As Double
            Dim Q_tabela() As Double

            ' Qt2 and QFO repeat the two limits from calc_maxQ. fl_Qmax(1) equals QFO only when
            ' the opening-based limit was chosen and not lowered further; only then is a second,
            ' fuel-limited series added.
            Qt2 = fl_Afi(1) * fl_RHRf * 1000
            QFO = 1.4000000000000004 * fl_Av * Math.Sqrt(fl_heq) * 1000000

            If fl_Qmax(1) = QFO Then
                ReDim Info(tfinal / 12 + 1, 3)
            Else
                ReDim Info(tfinal / 12 + 1, 1)
            End If
            '-----------------------
            ' FRASE INTRODUTÓRIA
            '-----------------------

            Info(0, 0) = "RHR                 "
            Info(0, 1) = "RHR                 "

            For CNT = 0 To tfinal - 1 Step 12
                Info(CNT / 12 + 1, 0) = CNT / 60
                Info(CNT / 12 + 1, 1) = Math.Round(calc_Q(CNT) / 1000000, 4)

            Next

            If fl_Qmax(1) = QFO Then

                If My.Settings.UserLanguagePreference = "pt" Then
                    Info(0, 0) = "Controlado pela ventilação"
                    Info(0, 1) = "Controlado pela ventilação"
                    Info(0, 2) = "Controlado pela carga de incêndio"
                    Info(0, 3) = "Controlado pela carga de incêndio"

                End If
                If My.Settings.UserLanguagePreference = "en" Then
                    Info(0, 0) = "Ventilation controlled"
                    Info(0, 1) = "Ventilation controlled"
                    Info(0, 2) = "Fuel controlled"
                    Info(0, 3) = "Fuel controlled"

                End If

                ' Rebuilds the growth, plateau and decay times with Q1 = Qt2 instead of
                ' fl_Qmax(1), using the same energy split as calc_maxQ. The second series
                ' therefore shows the curve the fire load alone would allow.
                Q1 = Qt2
                Tg = Math.Sqrt(fl_talfa ^ 2 * Q1 / 1000000)
                Tmax = 1000000 / (3 * fl_talfa ^ 2) * Tg ^ 3

                If Tmax > 0.7 * fl_qfd * 1000000 * fl_Afi(1) Then
                    Tg2 = (3 * fl_talfa ^ 2 * 0.7 * fl_qfd * 1000000 * fl_Afi(1) / 1000000) ^ (1 / 3)
                    Q2 = 1000000 * (Tg2 / fl_talfa) ^ 2
                    If Q2 < Qt2 Then
                        Q1 = Q2
                        Tg = Math.Sqrt(fl_talfa ^ 2 * Q1 / 1000000)
                    End If
                Else
                    Tg2 = Tg + (0.7 * fl_qfd * 1000000 * fl_Afi(1) - 1000000 / (3 * fl_talfa ^ 2) * Tg ^ 3) / Q1
                End If

                Et2 = Tg2 + 2 * (0.3 * fl_qfd * 1000000 * fl_Afi(1)) / Q1
                ReDim Q_tabela(tfinal)

                ' Seconds after Et2 stay 0 in Q_tabela, so the sampled series drops to zero there.
                For CNT = 0 To Et2

                    Select Case CNT
                        Case Is < Tg
                            Q_tabela(CNT) = 1000000 * (CNT / fl_talfa) ^ 2
                        Case Is < Tg2
                            Q_tabela(CNT) = Q1
                        Case Else
                            Q_tabela(CNT) = Q1 * (CNT - Et2) / (Tg2 - Et2)
                    End Select

                Next

                For CNT = 0 To tfinal - 1 Step 12
                    Info(CNT / 12 + 1, 2) = CNT / 60
                    Info(CNT / 12 + 1, 3) = Q_tabela(CNT) / 1000000
                Next

            End If

        End If

        Return Info
    End Function

    ''' <summary>
    ''' Returns the heat release rate at second t for fl_CurSeparated; in table mode the table units
    ''' are multiplied by 1,000,000. The parametric curve needs calc_maxQ to have set tg, tdecay and
    ''' tfinal first.
    ''' </summary>
    Function calc_Q(ByVal t As Double) As Double
        Dim y As Double
        Dim CNT As Long

        If QfuncT Then
            If fl_NumSeparated > 1 Then tabelaQ = TabelasQ(fl_CurSeparated)
            ' The table's times are in minutes, so t is converted before the search.
            t /= 60
            ' Takes the first entry later than t and interpolates between it and the entry before.
            ' When no entry is later, the loop ends without an assignment and the result is 0. So
            ' the rate is zero at and after the table's last time.
            For CNT = 0 To tabelaQ.GetLength(1) - 1
                If tabelaQ(0, CNT) > t Then
                    calc_Q = (interpol(tabelaQ(0, CNT - 1), t, tabelaQ(0, CNT), tabelaQ(1, CNT - 1), tabelaQ(1, CNT))) * 1000000
                    Exit For
                End If
            Next
        Else
            ' Cases are tested in order. Before tg the rate grows quadratically; until tdecay it
            ' holds at fl_Qmax(1); after tfinal it is zero. Otherwise it falls in a straight line
            ' from fl_Qmax(1) at tdecay to 0 at tfinal. Example with fl_talfa 300, tg 600, tdecay
            ' 1275, tfinal 2025 and peak 4,000,000: t = 300 gives 1,000,000, and t = 2000 gives
            ' 4,000,000·(−25)/(−750) ≈ 133,333.
            Select Case t
                Case Is < tg
                    calc_Q = 1000000 * (t / fl_talfa) ^ 2
                Case Is < tdecay
                    calc_Q = fl_Qmax(1)
                Case Is > tfinal
                    calc_Q = 0
                Case Else
                    calc_Q = fl_Qmax(1) * (t - tfinal) / (tdecay - tfinal)
            End Select
        End If
    End Function

    ''' <summary>
    ''' Sets the peak rate and, for the parametric curve, the times tg, tdecay and tfinal that
    ''' calc_Q and every loop depend on. It has to run before them whenever an input changes.
    ''' </summary>
    Sub calc_maxQ()
        '-----------------------------------
        '-----------------------------------
        '---- CALCULO DO Q MÁXIMO ----------
        '-----------------------------------
        '-----------------------------------
        fl_Qmax(fl_CurSeparated) = 0
        If QfuncT Then
            If fl_NumSeparated > 1 Then tabelaQ = TabelasQ(fl_CurSeparated)
            ' The last table time, in minutes, becomes tfinal in seconds; tg and tdecay are not
            ' set in this branch.
            tfinal = tabelaQ(0, tabelaQ.GetLength(1) - 1) * 60
            Dim i As Long
            For i = 0 To tabelaQ.GetLength(1) - 1
                ' Takes the largest rate in the table, scaled by 1,000,000 like calc_Q's output.
                If tabelaQ(1, i) > fl_Qmax(fl_CurSeparated) Then fl_Qmax(fl_CurSeparated) = tabelaQ(1, i)
            Next
            fl_Qmax(fl_CurSeparated) = fl_Qmax(fl_CurSeparated) * 1000000
        Else
            Dim Qt2, QFO, Q2 As Double
            ' The parametric curve is built only for fire 1: it reads fl_Afi(1) and writes
            ' fl_Qmax(1), whatever fl_CurSeparated is.
            Qt2 = fl_Afi(1) * fl_RHRf * 1000    ' para ver se há embaciamento no RHR ao fim de 20 min.
            QFO = 1.4000000000000004 * fl_Av * Math.Sqrt(fl_heq) * 1000000    ' calculado para ver onde se intersectam.

            ' Máximo Q
            fl_Qmax(1) = Math.Min(Qt2, QFO)
            If fl_Av = 0 Or fl_heq = 0 Then
                fl_Qmax(1) = Qt2
            End If

            ' The growth law 1,000,000·(t/fl_talfa)² reaches the peak at tg =
            ' fl_talfa·sqrt(peak/1,000,000). fl_talfa 300 and a peak of 4,000,000 give 600 s.
            tg = Math.Sqrt(fl_talfa ^ 2 * fl_Qmax(1) / 1000000)
            Dim Tmax As Double
            ' Energy released during growth, the integral of the growth law up to tg:
            ' 1,000,000·tg³/(3·fl_talfa²). With the numbers above this is about 8.0e8.
            Tmax = 1000000 / (3 * fl_talfa ^ 2) * tg ^ 3
            ' Growth alone may use more than 70 % of the total energy fl_qfd·1,000,000·fl_Afi(1).
            ' In that case the fire stops growing at the time that spends exactly that 70 %. The
            ' peak is lowered to the rate reached then, with no plateau (tdecay = tg).
            If Tmax > 0.7 * fl_qfd * 1000000 * fl_Afi(1) Then
                tdecay = (3 * fl_talfa ^ 2 * 0.7 * fl_qfd * 1000000 * fl_Afi(1) / 1000000) ^ (1 / 3)
                Q2 = 1000000 * (tdecay / fl_talfa) ^ 2
                If Q2 < fl_Qmax(1) Then
                    fl_Qmax(1) = Q2
                    tg = Math.Sqrt(fl_talfa ^ 2 * fl_Qmax(1) / 1000000)
                    tdecay = tg
                End If

            Else
                ' Otherwise the plateau lasts until the rest of the 70 % is burnt at the peak
                ' rate. With fl_qfd 500 and fl_Afi(1) 10 the 70 % is 3.5e9, so tdecay = 600 +
                ' (3.5e9 − 8.0e8)/4,000,000 = 1275 s.
                tdecay = tg + (0.7 * fl_qfd * 1000000 * fl_Afi(1) - 1000000 / (3 * fl_talfa ^ 2) * tg ^ 3) / fl_Qmax(1)
            End If

            ' The linear decay is a triangle of height fl_Qmax(1) that must hold the last 30 %.
            ' Its length is therefore 2·0.3·energy/peak: 2·1.5e9/4,000,000 = 750 s, giving tfinal
            ' 2025 s.
            tfinal = tdecay + 2 * (0.3 * fl_qfd * 1000000 * fl_Afi(1)) / fl_Qmax(1)
        End If
    End Sub

    ''' <summary>
    ''' Scans the rate curve second by second for fl_CurSeparated. It finds the largest flame length
    ''' and when it occurs, and when the running maximum first passes the ceiling fl_H; only in that
    ''' case does it also find the largest ceiling value. It uses the same area rule and length
    ''' formula as graph_Lf, so the two must change together.
    ''' </summary>
    Sub calc_Lf()
        '------------------------------------------------------------
        '   CALCULO DO COMPRIMENTO DA CHAMA MÁXIMO
        '------------------------------------------------------------
        Dim Qmax, Af, Afi, Lf_t, Dfl, Lf, Max_Lf As Double
        Dim blnMax As Boolean = False
        Dim blnMaxH As Boolean = False
        Dim blnAletrta_Lf As Boolean = True
        Dim CNT As Long
        Dim Max, B As Double

        ' ir buscar um valor para os max
        fl_Lf(fl_CurSeparated) = 0
        fl_Lf_t(fl_CurSeparated) = 0
        fl_Lf_H_t(fl_CurSeparated) = 0

        fl_AvisarLf(fl_CurSeparated) = False

        Max = tdecay
        If Max = 0 Then Max = tfinal

        For CNT = 0 To tfinal - 1

            fl_Q(fl_CurSeparated) = calc_Q(CNT)

            ' Max_Lf is updated only while the area is still growing and before tdecay; later
            ' seconds keep comparing against that value.
            If blnMax = False And CNT < Max Then
                If QfuncT Then
                    Af = fl_Q(fl_CurSeparated) / (fl_Qmax(fl_CurSeparated) / fl_Afi(fl_CurSeparated))
                    If Af >= fl_Afi(fl_CurSeparated) Then
                        Af = fl_Afi(fl_CurSeparated)
                        blnMax = True
                    End If
                Else
                    Af = fl_Q(fl_CurSeparated) / (fl_RHRf * 1000)
                    If Af >= fl_Qmax(1) / (fl_RHRf * 1000) Then
                        Af = fl_Qmax(1) / (fl_RHRf * 1000)
                        blnMax = True
                    End If
                End If

                Dfl = Math.Sqrt(4 * Af / Math.PI)
                Max_Lf = Math.Max(-1.02 * Dfl + 0.0148 * (fl_Q(fl_CurSeparated) ^ 0.4), Max_Lf)
            End If

            Dfl = Math.Sqrt(4 * Af / Math.PI)

            Lf = -1.02 * Dfl + 0.0148 * (fl_Q(fl_CurSeparated) ^ 0.4)

            ' fl_AvisarLf flags that at some second the current length fell below the running
            ' maximum. This happens, for example, once the rate decays while the area is held.
            If Max_Lf > Lf Then
                fl_AvisarLf(fl_CurSeparated) = True
            End If

            ' verificar se o maxLf está acima do H
            If blnMaxH = False And Max_Lf > fl_H Then
                blnMaxH = True
                fl_Lf_H_t(fl_CurSeparated) = CNT
            End If

            ' fl_Lf(fl_CurSeparated) -> apenas comp. chama

            If Max_Lf > fl_Lf(fl_CurSeparated) Then
                If blnAletrta_Lf Then
                    Dim Lf_aviso As String = ""
                    If My.Settings.UserLanguagePreference = "en" Then Lf_aviso = "The maximum flame length calculated is greater than the flame length corresponding to the RHR peek value!"
                    If My.Settings.UserLanguagePreference = "pt" Then Lf_aviso = "O valor máximo do comprimento da chama calculado é superior ao valor do comprimento da chama correspondente ao pico do RHR!"
                    blnAletrta_Lf = False
                End If

                fl_Lf(fl_CurSeparated) = Max_Lf
                fl_Lf_t(fl_CurSeparated) = CNT

            End If

        Next CNT

        ' In the parametric case without a plateau the maximum occurs at tg. If the recorded time
        ' is still 0, it is set to tg.
        If tdecay = tg And fl_Lf_t(fl_CurSeparated) = 0 Then fl_Lf_t(fl_CurSeparated) = tg

        '--------------------------------
        '---- CALCULO DA ALTURA MAXIMA ---
        '--------------------------------
        'FDS: Method for Determining Maximum Ceiling Temperature (pág. 18) 
        If fl_Lf_H_t(fl_CurSeparated) <> 0 Then
            Dim Qmax2, Lh As Double
            Dim Dconv As Double
            fl_Lhmax(fl_CurSeparated) = 0
            For CNT = 0 To tfinal - 1
                fl_Q(fl_CurSeparated) = calc_Q(CNT)
                ' Divides the rate by 1.11e6·fl_H^2.5, and Lh = 2.9·fl_H·value^0.33 − fl_H. Lh
                ' stays negative until that value passes about 0.04. Only positive Lh values can
                ' beat the starting 0, and the largest one and its second go to fl_Lhmax and
                ' fl_Lhmax_t.
                Dconv = fl_Q(fl_CurSeparated) / (1.11 * 10 ^ 6 * (fl_H ^ (5 / 2)))
                Lh = 2.9 * fl_H * Dconv ^ (0.33) - fl_H
                If Lh > fl_Lhmax(fl_CurSeparated) Then
                    fl_Lhmax(fl_CurSeparated) = Lh
                    fl_Lhmax_t(fl_CurSeparated) = CNT
                End If
            Next
        End If
    End Sub

End Module
