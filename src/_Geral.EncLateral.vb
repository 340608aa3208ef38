' Looks up coefficients in fixed-width text tables in the data folder and interpolates them
' linearly, leaving the results in the shared values C1, C2 and C3. calcEncLat2 and calcEncLat1
' read tables tabulated only for k = 0.5 and k = 1. For any other k they call themselves once at
' each of those values, then interpolate between the two results and restore k. calcEncLat
' interpolates in two directions across pairs of tables chosen from the encLateral form. Each file
' is read through VB file numbers 1 to 3 and closed in the same call. ordenar and éCrescente sort
' and check two-dimensional tables keyed on their first row.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports SoftwareLock
Imports RichTextBoxPrintCtrl
Imports System.IO.Directory

Partial Module _Geral


    ''' <summary>
    ''' Picks one record of EncLat_CTransv.dat by tipo and the shared k, and splits it into C1, C2
    ''' and C3.
    ''' </summary>
    Public Sub calcEncLat2(ByVal tipo As Short)

        'tipo=0 momento positivos de alma cheia
        'tipo=2 momento negativos de alma cheia
        'tipo=4 momento positivos de alma aberta

        Dim g As Short
        Dim kaux As Double
        Dim M1, M2, M3 As Double
        Dim M1_, M2_, M3_ As Double

        ' The comparison is exact, so only k of exactly 0.5 or 1 is read from the table. For
        ' example, k = 0.75 with C1 = 2 at 0.5 and 3 at 1 gives 2 + (3 - 2) × 0.25 / 0.5 = 2.5. A
        ' k outside 0.5..1 is extrapolated along the same line.
        If k <> 0.5 And k <> 1 Then
            ' The recursive calls overwrite the shared k, so the caller's value is kept here and
            ' put back before interpolating.
            kaux = k

            k = 0.5
            calcEncLat2(tipo)
            M1 = C1
            M2 = C2
            M3 = C3

            k = 1
            calcEncLat2(tipo)
            M1_ = C1
            M2_ = C2
            M3_ = C3

            k = kaux
            C1 = interpol(0.5, k, 1, M1, M1_)
            C2 = interpol(0.5, k, 1, M2, M2_)
            C3 = interpol(0.5, k, 1, M3, M3_)

        Else

            FileOpen(3, dir_Renamed & "\data\EncLat_CTransv.dat", OpenMode.Input)

            ' g is the 1-based number of the record to keep. tipo 0 gives 3 or 4, tipo 2 gives 6
            ' or 7 and tipo 4 gives 9 or 10, for k = 1 or k = 0.5.
            If tipo = 0 Then
                If k = 1 Then
                    g = 3
                End If
                If k = 0.5 Then
                    g = 4
                End If
            ElseIf tipo = 2 Then
                If k = 1 Then
                    g = 6
                End If
                If k = 0.5 Then
                    g = 7
                End If
            ElseIf tipo = 4 Then
                If k = 1 Then
                    g = 9
                End If
                If k = 0.5 Then
                    g = 10
                End If
            End If

            Dim lx As Short
            ' Each Input overwrites M_EncLat, so only the g-th field read survives the loop.
            For lx = 1 To g
                Input(3, M_EncLat)
            Next lx

            FileClose(3)

            ' Fixed columns are characters 5–9, 11–15 and 17–21. Val reads the leading number and
            ' yields 0 for text that does not start with one.
            C1 = Val(Mid(M_EncLat, 5, 5))
            C2 = Val(Mid(M_EncLat, 11, 5))
            C3 = Val(Mid(M_EncLat, 17, 5))


            ' For tipo 1 or 3, calcEncLat overwrites C1 and C2 and leaves C3 as set above. The
            ' length comes from one of two forms, chosen by opção4, and is divided by 10.
            If tipo = 1 Or tipo = 3 Then
                If opção4 Then
                    calcEncLat(Val(calc_Flexão.Text4.Text) / 10)
                Else
                    calcEncLat(Val(calc_FlexãoComposta.txtEncLatL.Text) / 10)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Interpolates C1 and C3 of EncLat_MomExtr.dat between csi bands, for the shared k. C2 is
    ''' always set to 0.
    ''' </summary>
    Public Sub calcEncLat1(ByVal csi As Double)


        'Note:
        'Esta procedura serve tanto para encontrar os encuramentos laterais de almas abertas 
        'como de almas cheias
        'Código de para procurar os encurvetamentos laterais
        'Existem duas conclusões importantes:
        'a) Os encurvetamentos laterais dos casos em que o documento 1.04.123 não é aplicável, o
        'são com base na própria secção, usando directamente as fórmulas matemáticas já demonstradas.
        'Por esta razão não estão tabelados.
        'b) Ao variar o csi e k, os valores da tabela do documento 1.04.121 é que variam, 
        'logo existe uma tabela diferente do documento 1.04.121 para cada casal de valores k e csi

        Dim g As Short
        Dim alfae, alfas, csis, csii, alfai, alfa As Double
        Dim kaux As Double
        Dim M1, M3 As Double
        Dim M1_, M3_ As Double

        ' The same k recursion as calcEncLat2 applies. C2 needs no interpolation because every
        ' table path sets it to 0.
        If k <> 0.5 And k <> 1 Then
            kaux = k

            k = 0.5
            calcEncLat1(csi)
            M1 = C1
            M3 = C3

            k = 1
            calcEncLat1(csi)
            M1_ = C1
            M3_ = C3

            k = kaux
            C1 = interpol(0.5, k, 1, M1, M1_)
            C3 = interpol(0.5, k, 1, M3, M3_)

        Else
            'abrir ficheiro dos valores a interpolar
            FileOpen(2, dir_Renamed & "\data\EncLat_MomExtr.dat", OpenMode.Input)
            ' Bands exclude their upper bound, so csi = 0.75 falls in the "> 0.5" band. Band n
            ' (counting from 0) keeps record 3 + 3n for k = 1 and 4 + 3n for k = 0.5. On this path
            ' k is exactly 0.5 or 1, so g is always set.
            Select Case csi
                Case Is > 0.75
                    If k = 1 Then g = 3
                    If k = 0.5 Then g = 4
                Case Is > 0.5
                    If k = 1 Then g = 6
                    If k = 0.5 Then g = 7
                Case Is > 0.25
                    If k = 1 Then g = 9
                    If k = 0.5 Then g = 10
                Case Is > 0
                    If k = 1 Then g = 12
                    If k = 0.5 Then g = 13
                Case Is > -0.25
                    If k = 1 Then g = 15
                    If k = 0.5 Then g = 16
                Case Is > -0.5
                    If k = 1 Then g = 18
                    If k = 0.5 Then g = 19
                Case Is > -0.75
                    If k = 1 Then g = 21
                    If k = 0.5 Then g = 22
                Case Is > -1
                    If k = 1 Then g = 24
                    If k = 0.5 Then g = 25
                Case Is <= -1
                    If k = 1 Then g = 27
                    If k = 0.5 Then g = 28
            End Select
            Dim lx As Short
            For lx = 1 To g
                Input(2, M_EncLat)
            Next lx
            ' The first field (characters 1–5) is the band's csi abscissa, and the other fields
            ' are at characters 13–16 and 20–24.
            alfas = Val(Mid(M_EncLat, 1, 5))
            alfae = Val(Mid(M_EncLat, 13, 4))
            csis = Val(Mid(M_EncLat, 20, 5))

            'csi equivale à zona de carregamento A e csi à zona de carregamento B
            If Not (g = 27 Or g = 28) Then
                For lx = 1 To 3
                    Input(2, M_EncLat)
                Next lx
                alfai = Val(Mid(M_EncLat, 1, 5))
                alfa = Val(Mid(M_EncLat, 13, 4))
                csii = Val(Mid(M_EncLat, 20, 5))

                ' This is linear interpolation in csi between the two rows' first fields. With
                ' alfas = 0.75, alfai = 0.5 and csi = 0.6, the fraction is (0.6 − 0.75) / (0.5 −
                ' 0.75) = 0.6, so C1 = alfae + 0.6 × (alfa − alfae).
                C1 = ((alfa - alfae) * (csi - alfas) / (alfai - alfas)) + alfae
                C3 = ((csii - csis) * (csi - alfas) / (alfai - alfas)) + csis

            Else
                C1 = alfae
                C3 = csis
            End If

            C2 = 0

            FileClose(2)
        End If
    End Sub

    ''' <summary>
    ''' Interpolates in two directions: across the value in encLateral.TextBox1 and across the
    ''' derived value aux. C1 comes from one table and C2 from its paired table.
    ''' </summary>
    Public Sub calcEncLat(ByVal L As Double)

        'procurar na tabela dos CAA
        Dim alfas, alfaiss, L1, alfasso1, alfasso2 As Double
        Dim alfaAssocia As Double
        Dim indexcsi, index_alfas As Short
        Dim aux, L2, alfaM1, alfaM2 As Double
        Dim alfaiso1, alfaiso2, L1L2, L2L1 As Double
        Dim sinal As Short
        Dim StringAssociaAlfas, StrindcsiL1 As String
        Dim i As Short
        StringAssociaAlfas = ""
        StrindcsiL1 = ""

        With encLateral
            ' Empty or non-numeric text gives 0, which falls in the 0 to 0.1 bracket.
            alfaAssocia = Val(.TextBox1.Text)

            ' The brackets are 0.1 wide. index_alfas = 5 + 6 × bracket number is the character
            ' column of alfaiss in each record, and alfas's value sits 6 characters further. For
            ' example, 0.25 gives the bracket 0.2..0.3 and columns 77 and 83. Values below −1 or
            ' from 1 upward are extrapolated from the end brackets.
            Select Case alfaAssocia
                Case Is < -0.9
                    alfaiss = -1
                    alfas = -0.9

                    index_alfas = 5

                Case Is < -0.8
                    alfaiss = -0.9
                    alfas = -0.8

                    index_alfas = 11

                Case Is < -0.7
                    alfaiss = -0.8
                    alfas = -0.7

                    index_alfas = 17

                Case Is < -0.6
                    alfaiss = -0.7
                    alfas = -0.6

                    index_alfas = 23

                Case Is < -0.5
                    alfaiss = -0.6
                    alfas = -0.5

                    index_alfas = 29

                Case Is < -0.4
                    alfaiss = -0.5
                    alfas = -0.4

                    index_alfas = 35

                Case Is < -0.3
                    alfaiss = -0.4
                    alfas = -0.3

                    index_alfas = 41

                Case Is < -0.2
                    alfaiss = -0.3
                    alfas = -0.2

                    index_alfas = 47

                Case Is < -0.1
                    alfaiss = -0.2
                    alfas = -0.1

                    index_alfas = 53

                Case Is < 0
                    alfaiss = -0.1
                    alfas = 0

                    index_alfas = 59

                Case Is < 0.1
                    alfaiss = 0
                    alfas = 0.1

                    index_alfas = 65

                Case Is < 0.2
                    alfaiss = 0.1
                    alfas = 0.2

                    index_alfas = 71

                Case Is < 0.3
                    alfaiss = 0.2
                    alfas = 0.3


                    index_alfas = 77

                Case Is < 0.4
                    alfaiss = 0.3
                    alfas = 0.4

                    index_alfas = 83

                Case Is < 0.5
                    alfaiss = 0.4
                    alfas = 0.5

                    index_alfas = 89

                Case Is < 0.6
                    alfaiss = 0.5
                    alfas = 0.6

                    index_alfas = 95

                Case Is < 0.7
                    alfaiss = 0.6
                    alfas = 0.7


                    index_alfas = 101

                Case Is < 0.8
                    alfaiss = 0.7
                    alfas = 0.8


                    index_alfas = 107

                Case Is < 0.9
                    alfaiss = 0.8
                    alfas = 0.9


                    index_alfas = 113

                Case Else
                    alfaiss = 0.9
                    alfas = 1

                    index_alfas = 119

            End Select

            ' Index 1 of ComboExperiencia uses (L/100)² / 8 and the other index uses (L/100) / 4.
            ' RadioButton4 only sets the sign of aux.
            If .ComboExperiencia.SelectedIndex = 1 Then
                If .RadioButton4.Checked Then
                    aux = Val(.TextBox3.Text) * ((L / 100) ^ 2) / (8 * Val(.TextBox4.Text))
                Else
                    aux = -Val(.TextBox3.Text) * ((L / 100) ^ 2) / (8 * Val(.TextBox4.Text))
                End If

                ' A positive aux selects the first table pair. Zero or a negative aux selects the
                ' second.
                If aux > 0 Then

                    FileOpen(1, dir_Renamed & "\data\Tabela1.dat", OpenMode.Input)

                    FileOpen(2, dir_Renamed & "\data\Tabela3.dat", OpenMode.Input)

                Else
                    FileOpen(1, dir_Renamed & "\data\Tabela2.dat", OpenMode.Input)

                    FileOpen(2, dir_Renamed & "\data\Tabela4.dat", OpenMode.Input)

                End If

            Else

                If .RadioButton4.Checked Then
                    'viga simplesmente apoiada sujeita a uma força vertical concentrada
                    aux = Val(.TextBox3.Text) * (L / 100) / (4 * Val(.TextBox4.Text))
                Else
                    'viga encastrada/encastrada sujeita a duas forças verticais simétricas
                    aux = -Val(.TextBox3.Text) * (L / 100) / (4 * Val(.TextBox4.Text))
                End If

                If aux > 0 Then

                    FileOpen(1, dir_Renamed & "\data\Tabela5.dat", OpenMode.Input)

                    FileOpen(2, dir_Renamed & "\data\Tabela7.dat", OpenMode.Input)

                Else

                    FileOpen(1, dir_Renamed & "\data\Tabela6.dat", OpenMode.Input)

                    FileOpen(2, dir_Renamed & "\data\Tabela8.dat", OpenMode.Input)

                End If

            End If
        End With
        ' The bracket ends take the sign of aux, so a negative aux lies between them and
        ' interpolation still works.
        If aux < 0 Then
            sinal = -1
        Else
            sinal = 1
        End If

        ' The brackets for |aux| are 0.1 wide up to 1.8 and widen after that. For example, aux =
        ' 0.45 gives indexCsi = 6 and brackets 0.4 to 0.5. indexCsi is the number of records to
        ' read.
        Select Case Math.Abs(aux)
            Case Is < 0.1
                indexCsi = 2
                L1 = 0
                L2 = sinal * 0.1

            Case Is < 0.2
                indexCsi = 3
                L1 = sinal * 0.1
                L2 = sinal * 0.2

            Case Is < 0.3
                indexCsi = 4
                L1 = sinal * 0.2
                L2 = sinal * 0.3

            Case Is < 0.4
                indexCsi = 5
                L1 = sinal * 0.3
                L2 = sinal * 0.4

            Case Is < 0.5
                indexCsi = 6
                L1 = sinal * 0.4
                L2 = sinal * 0.5

            Case Is < 0.6
                indexCsi = 7
                L1 = sinal * 0.5
                L2 = sinal * 0.6

            Case Is < 0.7
                indexCsi = 8
                L1 = sinal * 0.6
                L2 = sinal * 0.7

            Case Is < 0.8
                indexCsi = 9
                L1 = sinal * 0.7
                L2 = sinal * 0.8

            Case Is < 0.9
                indexCsi = 10
                L1 = sinal * 0.8
                L2 = sinal * 0.9

            Case Is < 1
                indexCsi = 11
                L1 = sinal * 0.9
                L2 = sinal * 1

            Case Is < 1.1
                indexCsi = 12
                L1 = sinal * 1
                L2 = sinal * 1.1

            Case Is < 1.2
                indexCsi = 13
                L1 = sinal * 1.1
                L2 = sinal * 1.2

            Case Is < 1.3
                indexCsi = 14
                L1 = sinal * 1.2
                L2 = sinal * 1.3

            Case Is < 1.4
                indexCsi = 15
                L1 = sinal * 1.3
                L2 = sinal * 1.4

            Case Is < 1.5
                indexCsi = 16
                L1 = sinal * 1.4
                L2 = sinal * 1.5

            Case Is < 1.6
                indexCsi = 17
                L1 = sinal * 1.5
                L2 = sinal * 1.6

            Case Is < 1.7
                indexCsi = 18
                L1 = sinal * 1.6
                L2 = sinal * 1.7

            Case Is < 1.8
                indexCsi = 19
                L1 = sinal * 1.7
                L2 = sinal * 1.8

            Case Is < 2
                indexCsi = 20
                L1 = sinal * 1.8
                L2 = sinal * 2

            Case Is < 2.2
                indexCsi = 21
                L1 = sinal * 2
                L2 = sinal * 2.2

            Case Is < 2.5
                indexCsi = 22
                L1 = sinal * 2.2
                L2 = sinal * 2.5

            Case Is < 3
                indexCsi = 23
                L1 = sinal * 2.5
                L2 = sinal * 3

            Case Is < 3.5
                indexCsi = 24
                L1 = sinal * 3
                L2 = sinal * 3.5

            Case Is < 4
                indexCsi = 25
                L1 = sinal * 3.5
                L2 = sinal * 4

            Case Is < 5
                indexCsi = 26
                L1 = sinal * 4
                L2 = sinal * 5

            Case Is < 7
                indexCsi = 27
                L1 = sinal * 5
                L2 = sinal * 7

            Case Is < 10
                indexCsi = 28
                L1 = sinal * 7
                L2 = sinal * 10

            Case Else
                'verificar com enc. lat. de viga apoiada

                indexCsi = 29
                ' Any |aux| of 10 or more uses the bracket 10 to 100, extrapolating beyond 100.
                L1 = sinal * 10
                L2 = sinal * 100

        End Select


        'passar tabela para matrizes
        For i = 1 To indexCsi
            ' After this loop each string holds record indexCsi, the row for L1. Record 1 is read
            ' but never used as data.
            Input(1, StringAssociaAlfas)
            Input(2, StrindcsiL1)
        Next i

        'interpolar esses valores para obter o valor do momento associado à carga vertical
        alfasso1 = Val(Mid(StringAssociaAlfas, index_alfas, 6))
        alfaiso1 = Val(Mid(StringAssociaAlfas, index_alfas + 6, 6))
        ' L1L2 is the file 1 value at row L1, interpolated across the TextBox1 bracket. L2L1 is
        ' the same for file 2.
        L1L2 = interpol(alfaiss, alfaAssocia, alfas, alfasso1, alfaiso1)

        alfasso2 = Val(Mid(StrindcsiL1, index_alfas, 6))
        alfaiso2 = Val(Mid(StrindcsiL1, index_alfas + 6, 6))
        L2L1 = interpol(alfaiss, alfaAssocia, alfas, alfasso2, alfaiso2)


        'ler os valores da tabela 2
        For i = 1 To 1

            ' The single extra record is the row for L2.
            Input(1, StringAssociaAlfas)
            Input(2, StrindcsiL1)

        Next i

        FileClose(1)
        FileClose(2)


        alfasso1 = Val(Mid(StringAssociaAlfas, index_alfas, 6))
        alfaiso1 = Val(Mid(StringAssociaAlfas, index_alfas + 6, 6))
        alfaM1 = interpol(alfaiss, alfaAssocia, alfas, alfasso1, alfaiso1)

        alfasso2 = Val(Mid(StrindcsiL1, index_alfas, 6))
        alfaiso2 = Val(Mid(StrindcsiL1, index_alfas + 6, 6))
        alfaM2 = interpol(alfaiss, alfaAssocia, alfas, alfasso2, alfaiso2)

        ' This second interpolation, along aux, completes the two-direction result. With aux =
        ' 0.45 it lands halfway between the L1 and L2 values. C3 is left unchanged.
        C1 = interpol(L1, aux, L2, L1L2, alfaM1)
        C2 = interpol(L1, aux, L2, L2L1, alfaM2)

    End Sub

    ''' <summary>
    ''' Evaluates at a the straight line through (a1, b1) and (a2, b2), extrapolating outside them.
    ''' For example, interpol(0.5, 0.75, 1, 2, 3) = 2.5. Equal a1 and a2 make a Double division by
    ''' zero, which gives Infinity or NaN rather than an exception.
    ''' </summary>
    Function interpol(ByVal a1 As Double, ByVal a As Double, ByVal a2 As Double, ByVal b1 As Double, ByVal b2 As Double) As Double
        interpol = b1 + ((b2 - b1) * (a - a1) / (a2 - a1))
    End Function

    ''' <summary>
    ''' Sorts matriz ascending along its second dimension by the keys in matriz(0, ·). The first
    ''' colunas entries of each position move together. Passes use a shrinking gap, and the order is
    ''' not stable.
    ''' </summary>
    Public Sub ordenar(ByVal colunas As Byte, ByRef matriz As Object)

        Dim i, grid As Short
        Dim aux As Double
        Dim troca As Boolean
        Dim coluna As Short
        Dim lin, col As Short
        Dim vector() As Double

        ' grid is the last index of the second dimension, which is the one being sorted.
        grid = matriz.GetLength(1) - 1

        ' The gap starts at half the upper bound, at least 1, and halves each round. Assignment to
        ' Short rounds halves to even, so an upper bound of 9 gives gaps 4, 2, 1, and then 0 ends the
        ' loop; an upper bound of 1 (two rows) gives the gap 1.
        i = Math.Max(grid / 2, 1)
        ' Keys are copied into vector so comparisons avoid late-bound access to matriz.
        ReDim vector(grid)
        For lin = 0 To grid
            vector(lin) = matriz(0, lin)
        Next lin

        Do While i > 0
            ' coluna is the last lin that still has a partner at lin + i.
            coluna = grid - i
            Do
                troca = False

                ' A VB For bound is evaluated once, so a change to coluna inside the loop only
                ' limits the next pass.
                For lin = 0 To coluna

                    If vector(lin) > vector(lin + i) Then
                        aux = vector(lin)
                        vector(lin) = vector(lin + i)
                        vector(lin + i) = aux

                        ' Every column swaps together so each sorted entry keeps its own data.
                        For col = 0 To colunas - 1
                            aux = matriz(col, lin)
                            matriz(col, lin) = matriz(col, lin + i)
                            matriz(col, lin + i) = aux
                        Next col

                        troca = True
                        ' The next pass stops at the last swap position minus the gap. The Do loop
                        ' ends after a pass with no swap.
                        coluna = lin - i

                    End If

                Next lin
            Loop Until Not troca
            i = i / 2
        Loop

    End Sub

    ''' <summary>
    ''' Returns False at the first key in tabela(0, ·) that is smaller than its predecessor. Equal
    ''' neighbours count as increasing, and a table with zero or one entry returns True.
    ''' </summary>
    Public Function éCrescente(ByVal tabela As Object) As Boolean

        Dim i As Integer

        éCrescente = True
        For i = 1 To tabela.getlength(1) - 1
            If tabela(0, i) < tabela(0, i - 1) Then
                éCrescente = False
                Exit For
            End If
        Next i

    End Function


End Module
