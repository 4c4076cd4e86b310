Imports System.Math

Public Class Form1

    'DECLARAÇÃO DE VARIÁVEIS PÚBLICAS
    Public Class V
        ''' <summary>
        ''' These Shared fields hold every input and result passed between steps, and each run
        ''' overwrites them. Geometria, Envoltoria, Verif_Seguranca, K_f_MsxMsy and Diagramas must
        ''' run in that order.
        ''' </summary>
        Public Shared base, altura, diametro As Double
        Public Shared cobrim, Msdx, Msdy, Nsd As Double
        Public Shared fck, fyk As Double
        Public Shared aresta_b, aresta_h, teta_sd As Double
        Public Shared b2, h2, Ab, fcd, fyd, Nrdc, Nrdt As Double
        Public Shared nbarver, nbarhor, nfibras_tot, nbar_tot, div, ig As Integer
        Public Shared fib_cx(), fib_cy(), barra_cx(), barra_cy() As Double
        Public Shared v_xLN_elu(), v_K_elu(), v_Mrdx_elu(), v_Mrdy_elu(), v_alfa_elu(), v_teta_elu() As Double
        Public Shared MK_alfa(,), MK_teta(,), MK_sepa(,) As Double
        Public Shared Ay, Ac, As_max, As_min, MaxMrdx, MaxMrdy, Maxalfa, MaxxLN, MaxK, MrdxB, MrdyB As Double
    End Class

    'FUNÇÃO PARA PLOTAR UM VETOR DE X POSIÇÕES
    Function PlotarVetor(ByVal Texto, ByVal N, ByVal Vetor)
        RES.AppendText(vbNewLine & Texto & vbNewLine)
        For i = 0 To N - 1
            RES.AppendText(Vetor(i) & "; ")
        Next
        Return Nothing
    End Function

    'FUNÇÃO PARA CALCULO DE VARIÁVEIS GEOMÉTRICAS DA SEÇÃO
    Function Geometria()
        'Definições
        Dim nfibras_x, nfibras_y As Integer
        Dim dist_y, dist_x As Double
        Dim i, j, cont As Integer

        'Cálculo de teta_sd que depende da excentricidade da solicitações
        If V.Msdx = 0 Then 'Caso Msdx=0 o teta=90°
            V.teta_sd = 90
        Else 'Caso Msdx não seja 0 calcula o angulo ente Msdy e Msdx
            ' Abs keeps teta_sd in 0..90 whatever the signs of the moments. Msdx = 0 is handled
            ' above because the division would not give a usable angle.
            V.teta_sd = Abs(ATan(V.Msdy / V.Msdx) * 180 / PI)
        End If

        'Dimensoes da aresta das fibras
        If V.base > V.altura Then 'Verifica se "a aresta" nas duas direções, base e altura, são aproximadamente iguais
            ' The longer side gets 25 fibres. The other side's count is rounded so fibres stay
            ' nearly square. Example: base 20, altura 45 gives aresta_h 1.8 and aresta_b 20/11, so
            ' 11 x 25 = 275 fibres.
            V.aresta_b = V.base / 25
            V.aresta_h = V.altura / Round(V.altura / V.aresta_b, 0)
        Else
            V.aresta_h = V.altura / 25
            V.aresta_b = V.base / Round(V.base / V.aresta_h, 0)
        End If

        'Calculos para alocar nas fibras para cada ponto
        nfibras_x = Convert.ToInt16(Round(V.base / V.aresta_b, 0)) 'Número de fibras que passam pelo eixo 'x'
        nfibras_y = Convert.ToInt16(Round(V.altura / V.aresta_h, 0)) 'Número de fibras que passam pelo eixo 'y'
        V.nfibras_tot = nfibras_x * nfibras_y 'Número total de fibras de concreto

        'Redimensionar o vetores de alocação para número de fibras e infos. das barras
        V.nbar_tot = V.nbarver * 2 + V.nbarhor * 2 - 4
        ' Bars lie only on the perimeter, and corners are counted once. Example: 3 x 3 gives 8
        ' bars.
        ReDim V.fib_cx(V.nfibras_tot), V.fib_cy(V.nfibras_tot), V.barra_cx(V.nbar_tot), V.barra_cy(V.nbar_tot)

        'Alocação das fibras de concreto
        cont = 0
        For i = 0 To nfibras_y - 1 'Varrer o eixo 'y' das fibras
            For j = 0 To nfibras_x - 1 'Varrer o eixo 'x' das fibras
                ' Coordinates start at the lower-left corner of the section, with fibres at their
                ' centres.
                V.fib_cx(cont) = (j * V.aresta_b) + (V.aresta_b / 2) 'Posição do centro de massa das fibras no eixo 'x' 
                V.fib_cy(cont) = (i * V.aresta_h) + (V.aresta_h / 2) 'Posição do centro de massa das fibras no eixo 'y'
                cont += 1 'contador = contador + 1
            Next j
        Next i

        'Calculo dos espaçamentos entre as barras
        dist_y = (V.altura - 2 * V.cobrim) / (V.nbarver - 1)
        ' nbarver and nbarhor must be at least 2, or these divisions fail.
        dist_x = (V.base - 2 * V.cobrim) / (V.nbarhor - 1)

        'Alocação das CordAS das barras de aço 
        cont = 0 'Conetador sequencial do endereçamento
        For i = 0 To V.nbarver - 1 'Contador da segunda linha de barras da seção
            For j = 0 To V.nbarhor - 1 'Contador da primeira linha de barras da seção
                ' Only the first and last row or column take bars, so cont ends at nbar_tot.
                If i = 0 Or j = 0 Or i = V.nbarver - 1 Or j = V.nbarhor - 1 Then 'Não endereça as barras do meio
                    V.barra_cx(cont) = V.cobrim + dist_x * j
                    V.barra_cy(cont) = V.cobrim + dist_y * i
                    cont += 1 'Conta posição sequencial de endereçamento
                End If
            Next j
        Next i

        Return Nothing
    End Function

    'FUNÇÃO QUE FAZ O EQUILIBRIO OU MR PARA UM DADO xLN
    Function EsfRes(ByVal xLN, ByVal alfa, ByVal K0)
        'Declaração de variaveis
        Dim di, dis, ab, dcg, dis2, Kt As Double
        Dim Kc, Mcx, Mcy, epi_c, Mcxi, Mcyj As Double
        Dim epis_i, Ks, Smi, Fci, Fcj, tes, Nsi As Double
        Dim Nc, Nrd, Mrdx, Mrdy As Double
        Dim Nsc, Nst, Mcrx_i, Mcry_j, Mscx, Mscy, Mstx_i, Msty_j, Mstx, Msty As Double
        Dim i, k As Integer
        Dim Vt() As Double

        'Calculo de variaveis geometricas
        alfa = alfa * PI / 180 'converter graus para radianos
        ab = Tan(alfa) 'A e B são igualados: y=A+B*x
        ' Depth used to scale xLN. It is altura - cobrim at alfa = 0 and base - cobrim at alfa =
        ' 90. Example: altura 45, cobrim 1.5, alfa 0 gives dcg = 43.5, and xLN 0.5 gives dis =
        ' 21.75 and di = 23.25.
        dcg = (V.altura - V.cobrim) * Cos(alfa) + (V.base - V.cobrim) * Sin(alfa) 'Distancia do ponto da LN até o ponto do diajama do aco mais distante da LN
        dis = xLN * dcg 'Distância da LN até o ponto do aco mais comprimido
        dis2 = dcg - dis 'Distancia da LN até o canto da seção
        di = V.altura - (dis / Cos(alfa)) 'Distancia da "origem-pivô A-B" até a LN

        'estabelecer condições de "K0" para os processos iterativos
        If K0 = -999 Then 'Entrando outro "K0" usa-se a situação 2.53
            ' With K0 = -999 the ultimate curvature comes from the neutral axis depth. For xLN <=
            ' 0.259 the farthest steel reaches 0.01 over dis2. Above that, the compressed edge
            ' reaches 0.0035 over dis. At xLN = 0.259 both give about 0.0135/dcg, so the two
            ' branches meet.
            If xLN <= 0.259 Then '2.36
                Kt = 0.01 / dis2
            ElseIf xLN > 0.259 Then '2.35
                Kt = 0.0035 / dis
            End If
        Else
            Kt = K0
        End If

        'Se k0=0, primeira iteração (união dos trechos 2.36 e 2.35 K=0.01/dis2
        If Kt = 0 Then
            ' A zero curvature returns Nsd as the axial force with zero moments and curvature.
            ' MaxRes then sees fk = 0 and stops at once, and the diagrams get their origin point.
            ' The returned array has six entries, unlike the four of the normal path.
            ReDim Vt(5)
            Vt(0) = V.Nsd 'igualar equilibrio em x
            Vt(1) = 0
            Vt(2) = 0
            Vt(3) = 0
            Vt(4) = 0
            Vt(5) = 0
            Return Vt
        End If

        'declarar variaveis
        Mcx = 0
        Mcy = 0
        Nrd = 0

        'laço principal para todas fibras de concreto
        For i = 0 To V.nfibras_tot - 1
            ' Perpendicular distance from the fibre centre to the neutral line y = di + ab*x. The
            ' vertical offset times Cos(alfa) gives it, and it is positive on the compressed side.
            ' Strain is this distance times the curvature Kt.
            epi_c = (V.fib_cy(i) - (di + ab * V.fib_cx(i))) * Cos(alfa) 'distancia das fibras até LN para os pontos em x (deformação)
            Fci = V.fib_cy(i) - V.h2 'distância das fibras até o eixo CG da seção(y)
            Fcj = V.fib_cx(i) - V.b2 'distância das fibras até o eixo CG da seção(x)

            Kc = epi_c * Kt 'deformação principal (alfa constante)

            If epi_c > 0 Then 'para tração é igual a zero
                ' Parabola-rectangle stress ratio: 1 - (1 - e/0.002)^2 up to a strain of 0.002,
                ' then constant 1. The fibre force below is 0.85*fcd*tes times the fibre area, in
                ' kN. tes is set and used only for compressed fibres.
                If Kc >= 0.002 Then 'deformação unitária critica de compressão
                    tes = 1
                Else
                    tes = 1 - (1 - Kc / 0.002) ^ 2
                End If
            End If

            'calculos de momento e deformação para fibras comprimidas (zero na tração)
            If epi_c > 0 Then
                'calculo da força na fibra
                Nc = 0.85 * V.fcd * tes * V.aresta_b * V.aresta_h

                'calcular a força na fibra com seu momento aplicado
                Mcxi = Nc * Fci
                ' Moments about y take the negated x offset. Bars use the same sign rule, so the
                ' signs of Mrdy and MrdyB depend on it.
                Mcyj = -Nc * Fcj

                'tensão interna
                Nrd += Nc 'Força 
                ' Fibre forces are in kN and offsets in cm, so 0.01 turns kN*cm into kN*m.
                ' Example: 100 kN at 10 cm adds 10 kN*m.
                Mcx += Mcxi * 0.01 'Momento em x na fibra
                Mcy += Mcyj * 0.01 'Momento em y na fibra
            End If
        Next i

        'zerar as somas das barras
        Mstx = 0
        Msty = 0
        Nst = 0
        Mscx = 0
        Mscy = 0
        Nsc = 0

        'laço principal de todas as barras de aço
        For k = 0 To V.nbar_tot - 1
            epis_i = (V.barra_cy(k) - (di + ab * V.barra_cx(k))) * Cos(alfa) 'calcula a deformação nas barras
            Fci = V.barra_cy(k) - V.h2 'distância das fibras até o eixo CG da seção(y)
            Fcj = V.barra_cx(k) - V.b2 'distância das fibras até o eixo CG da seção(x)

            Ks = epis_i * Kt 'deformação ks das barras
            ' 21000 kN/cm2 is the steel elastic modulus, in the same units as fyd. The lines below
            ' clamp the stress to +-fyd, which makes the steel elastic-perfectly plastic.
            Smi = 21000 * Ks 'calcula a tensão das barras de aço (Smi)
            ' A compressed bar sits inside a concrete fibre that was already counted with
            ' 0.85*fcd. Removing that stress avoids counting the same area twice.
            If epis_i > 0 And Smi > 0 Then Smi -= 0.85 * V.fcd 'considerando descontado da concreto;arg de seção armada  

            'saturação do pico de deformação
            If Smi > V.fyd Then Smi = V.fyd
            If Smi < -V.fyd Then Smi = -V.fyd

            'calcula a força na barra instante i
            Nsi = Smi * V.Ab

            'Calcular a força na bar_i e com seu momento
            'se o esforço na barra_i é comprimido...
            If epis_i > 0 Then
                Nsc += Nsi 'sobreposto no concreto comprimido
                Mcrx_i = Nsi * Fci
                Mcry_j = -Nsi * Fcj
                'Calcula o momento para o eixo rx e ry da compressão
                Mscx += 0.01 * Mcrx_i
                Mscy += 0.01 * Mcry_j
            Else 'se o esforço na barra_i é de tração...
                Nst += Nsi
                Mstx_i = Nsi * Fci 'Momento-x na tração 
                Msty_j = -Nsi * Fcj 'Momeno-y na tração 

                Mstx += 0.01 * Mstx_i 'Soma as n parcelas de momento-x na tração 
                Msty += 0.01 * Msty_j 'Soma as n parcelas de momento-y na tração 
            End If
        Next k

        'Esforços resistentes totais (concreto + barras comprimidas + barras tracionadas)
        Dim Nrdc As Double
        Nrdc = Nrd + Nst + Nsc 'Nrd pra compressão
        Mrdx = Mcx + Mstx + Mscx 'Mrdx total
        Mrdy = Mcy + Msty + Mscy 'Mrdy total

        'Constituir o vetor para retornar ao programa
        'esse vetor contem 4 posições e será retornado para o programa principal
        ReDim Vt(3)
        Vt(0) = Nrdc 'Nrd=Nrd curva interna + na externa [curva cheia]
        Vt(1) = Mrdx 'Mrdx para xLN e tetasd
        Vt(2) = Mrdy 'Mrdy para xLN e tetasd
        Vt(3) = Kt

        Return Vt
    End Function

    'FUNÇÃO INTERNA PARA ACHAR O PONTO CRITICO DA ENVOLTÓRIA PARA UM ALFA
    Function MaxRes(ByVal alfa, ByVal K0)
        ' Finds the xLN at which the axial resistance equals Nsd for a fixed alfa. The step starts
        ' at 0.25 and, at each sign change of fk, reverses and is divided by two. fk is relative
        ' to Nsd, so Nsd must not be zero. The loop has no iteration limit.
        Dim xLN, div_xLN, Mrdx, Mrdy, Nrdc, teta_rd, K, f, fk, div_fk As Double
        Dim veti(4) As Double
        Dim vetor(6) As Double

        'estimar o valor inicial
        xLN = 1 / 2
        div_xLN = 1 / 4
        f = 1
        fk = 10000
        div_fk = 2

        'caso seja um esforço de tração
        If V.Nsd < 0 Then
            ' For tension the search starts moving xLN downward.
            div_xLN = -1 / 4
        End If

        'Executar enquanto fk for menor do que 0,0001%
        Do While Abs(fk) > 0.0001
            veti = EsfRes(xLN, alfa, K0) 'calcula os esforços resistentes para o xLN atual
            Nrdc = veti(0)
            Mrdx = veti(1)
            Mrdy = veti(2)
            K = veti(3)

            'Verificar se o y escolhido converge, diverge ou fk precisa ser mais preciso (refinar)
            'fk opera a "diferença entre Nsd e o calculado"
            fk = (V.Nsd - Nrdc) / V.Nsd

            'Calcular (o quanto se soma a) xLN aumentado(+) ou diminuido(-) em funçao do valor de fk
            If fk * f > 0 Then 'Significa que y continua com o msm sinal
                xLN += div_xLN
            Else 'Significa que o sinal ou mudou ou eh zero
                ' Example: from xLN 0.5 with a step of 0.25, a sign change at 0.75 gives a new
                ' step of -0.125.
                div_xLN = -div_xLN / div_fk 'Divide a divisao (neste caso duas)
                f = -f 'Muda o sinal de f
                xLN += div_xLN 'Acrescenta ao valor anterior de y (menos metade se forem positivos e vice-versa)
            End If

            'Encontrar o valor de teta_rd
            If Mrdx = 0 Then
                teta_rd = 0
            Else
                teta_rd = Abs(ATan(Mrdy / Mrdx) * 180 / PI)
            End If

        Loop

        'O vetor de cada ponto critico com o seu xLN
        ReDim vetor(5)
        vetor(0) = Nrdc 'Seleciona os pontos criticos 
        vetor(1) = Mrdx 'Seleciona os pontos criticos
        vetor(2) = Mrdy 'Seleciona os pontos criticos
        vetor(3) = K 'Seleciona os pontos criticos
        vetor(4) = xLN 'Profundidade da LN
        vetor(5) = teta_rd

        Return vetor

    End Function

    'SUBROTINA PARA ENVOLTÓRIA (MESMO ALFA) -> TRAÇADO BASE PROBLEMA
    Function Envoltoria()
        ' Samples div angles from 0 to 90 inclusive with step 90/(div-1). With div = 90 the step
        ' is about 1.011 degrees. div must be at least 2. V.Nsd = 0 is replaced by 0.001 for the
        ' rest of the run, so later steps see 0.001.
        Dim alfa As Double
        Dim vetor_resultante(5) As Double
        Dim i, cont As Integer

        'evitar divisão por 0 (compressão simples)
        If V.Nsd = 0 Then V.Nsd = 0.001

        'Redimensionar vetores 
        ReDim V.v_Mrdx_elu(V.div + 1), V.v_Mrdy_elu(V.div + 1), V.v_alfa_elu(V.div + 1), V.v_teta_elu(V.div + 1), V.v_xLN_elu(V.div + 1), V.v_K_elu(V.div + 1)

        cont = 0 'Let o valor inicial de contador sequencial 0
        RES.AppendText("RESULTADOS DA ENVOLTÓRIA:" & vbNewLine & vbNewLine)
        'Calcular a magnitude de 'teta_sd' que varia de 0 a V.teta_sd
        For i = 0 To V.div - 1 'Fazer a divisão do angulo alfa em 90
            alfa = i * (90 / (V.div - 1)) '90 é sempre constante, alfa muda ao longo das iterações

            'chammar alfa como esfoço inicial
            vetor_resultante = MaxRes(alfa, -999)

            'Escrever os resultados de momento em cada caso (Mr)
            RES.AppendText("ang=" & Format(alfa, "00.00"))
            RES.AppendText("     Mrdx_elu=" & Format(vetor_resultante(1), "00000.00"))
            RES.AppendText("     Mrdy_elu=" & Format(vetor_resultante(2), "00000.00"))
            RES.AppendText("     teta_elu=" & Format(vetor_resultante(5), "00.00"))
            RES.AppendText("     xLN_elu=" & Format(vetor_resultante(4), "0.000000"))
            RES.AppendText("     K_elu=" & Format(1000 * vetor_resultante(3), "0.000000") & vbNewLine)

            'Construir vetor com o momento gerado (Mx e My) 
            V.v_Mrdx_elu(cont) = vetor_resultante(1) 'Momento for concreto
            V.v_Mrdy_elu(cont) = vetor_resultante(2) 'Momento for concreto

            'Construir vetor com o angulo ehnvoltoria e sua profundidade
            V.v_alfa_elu(cont) = alfa 'angulo alfa que foi escolhido
            V.v_teta_elu(cont) = vetor_resultante(5) 'angulo teta que foi escolhido
            V.v_xLN_elu(cont) = vetor_resultante(4) 'LN fo ponto escolhido
            V.v_K_elu(cont) = vetor_resultante(3) 'backbone

            cont += 1
        Next i

        Return Nothing
    End Function

    'FUNÇÃO QUE CALCULA A INTERPOLAÇÃO LINEAR EM UM PONTO DE UM VETOR
    Function InterpLin(ByVal X, ByVal Y, ByVal Xp, ByVal i)
        ' Needs i >= 1 and X(i) <> X(i-1). Example: X = {10, 20}, Y = {5, 9}, Xp = 15, i = 1 gives
        ' 7.
        InterpLin = ((Y(i) - Y(i - 1)) / (X(i) - X(i - 1))) * (Xp - X(i - 1)) + Y(i - 1)
    End Function

    'VERIFICAR SE TETA ESTÁ DENTRO DA ENVOLTÓRIA (TESTE)
    Function Verif_Seguranca()
        Dim Verif As String

        'verificação quais pontos da envoltória estão em volta ao alfa desejado
        If V.Msdy = 0 Then
            V.ig = 1
        ElseIf V.Msdx = 0 Then
            V.ig = V.div - 1
        Else
            V.ig = 0
            ' Relies on v_teta_elu rising with the index and on some entry reaching teta_sd. The
            ' loop has no upper bound.
            Do Until V.teta_sd <= V.v_teta_elu(V.ig)
                V.ig += 1
            Loop
        End If

        If V.v_teta_elu(V.ig) = V.teta_sd Then
            V.MaxMrdx = V.v_Mrdx_elu(V.ig)
            V.MaxMrdy = V.v_Mrdy_elu(V.ig)
        Else 'interpolação linear dos momentos
            V.MaxMrdx = InterpLin(V.v_teta_elu, V.v_Mrdx_elu, V.teta_sd, V.ig)
            V.MaxMrdy = InterpLin(V.v_teta_elu, V.v_Mrdy_elu, V.teta_sd, V.ig)
        End If

        'Interpolação linear do angulo para o teta escolhido
        V.Maxalfa = InterpLin(V.v_teta_elu, V.v_alfa_elu, V.teta_sd, V.ig)

        'Interpolação linear para profundidade da linha neutra do ponto mais proximo
        V.MaxxLN = InterpLin(V.v_teta_elu, V.v_xLN_elu, V.teta_sd, V.ig)

        'Interpolação linear para backbone do ponto mais proximo
        V.MaxK = InterpLin(V.v_teta_elu, V.v_K_elu, V.teta_sd, V.ig)

        'Verifica se a solicitação está dentro da envoltória
        Verif = "FORA"

        If V.teta_sd = 0 Then

            If Abs(V.Msdx) <= V.MaxMrdx Then
                Verif = "OK"
            End If

        ElseIf V.teta_sd = 90 Then

            If Abs(V.Msdy) <= V.MaxMrdy Then
                Verif = "OK"
            End If

        Else
            ' The size of each component is compared with the envelope point interpolated at the
            ' same angle teta_sd; the section is symmetric, so the signs do not count.
            If Abs(V.Msdx) <= V.MaxMrdx And Abs(V.Msdy) <= V.MaxMrdy Then
                Verif = "OK"
            End If

        End If

        Return Verif
    End Function

    'FUNÇÃO QUE CALCULA O VALOR DE "K" (BACKBOME) TANTO PARA "ALFA" QUANTO PARA "TETA" VARIÁVEL
    Function K_f_MsxMsy(ByVal N_, ByVal Mx_, ByVal My_)

        ' Finds the neutral-line angle and the curvature whose resistant moment points along the
        ' load and reaches its size. The curvature is a fraction rd_opt of the ultimate curvature
        ' at that angle. Returns the total curvature, its x and y parts, and the angle in degrees.
        ' The last resistant moments are left in V.MrdxB and V.MrdyB.
        Dim ck0B As Double                                          'Curvatura última para o ângulo alfa_de
        Dim alfa_de As Double                                       'Ângulo da linha neutra [graus]
        Dim ik As Integer                                           'Contador geral de iterações
        Dim dalfa As Double                                         'Passo do ângulo
        Dim drd As Double                                           'Passo do fator de curvatura
        Dim ERROL As Double                                         'Divisor do passo do ângulo
        Dim Ebarra As Double                                        'Divisor do passo do fator de curvatura
        Dim rd_opt As Double                                        'Fator sobre a curvatura última
        Dim Mrdxopt As Double
        Dim Mrdyopt As Double
        Dim Msdx_sol As Double
        Dim Msdy_sol As Double
        Dim Nsd_sol As Double
        Dim ERRO2 As Double                                         'Erro do ângulo
        Dim dif_tg1 As Double
        Dim dif_tg2 As Double
        Dim d_aux_alfa As Double                                    'Auxiliar para mudar o sinal de dalfa
        Dim drd2 As Double                                          'Erro do momento
        Dim d_aux_rd As Double                                      'Auxiliar para mudar o sinal de drd
        Dim ang_elu As Double
        Dim toler As Double
        Dim ponto_elu(5) As Double
        Dim ponto_rd(3) As Double
        Dim xLNopt As Double

        ' All-zero arguments select the design load stored in V; Button1 calls it that way. With
        ' Mx_ zero, My_ is used only when N_ is nonzero. The moments are taken by size, as teta_sd is.
        If Mx_ <> 0 Or (My_ <> 0 And N_ <> 0) Then
            Nsd_sol = N_
            Msdx_sol = Abs(Mx_)
            Msdy_sol = Abs(My_)
        Else
            Nsd_sol = V.Nsd
            Msdx_sol = Abs(V.Msdx)
            Msdy_sol = Abs(V.Msdy)
        End If

        ' Both searches use the same step scheme as MaxRes. The step is kept while the error keeps
        ' its sign; otherwise it is reversed and divided by ERROL (angle) or Ebarra (curvature
        ' factor).
        rd_opt = 0.5
        drd = 0.5
        d_aux_rd = 1
        drd2 = 100000
        Ebarra = 2
        alfa_de = 45
        ERROL = 2
        toler = 0.0001
        ik = 0

        While (Abs(drd2) > toler)                               'Laço externo: ajusta a curvatura até o momento igualar a solicitação

            dalfa = 0.4
            d_aux_alfa = 1
            ERRO2 = 100000000.0

            While (Abs(ERRO2) > toler)                          'Laço interno: ajusta o ângulo até a direção dos momentos igualar a da solicitação

                ' On an axis the direction is fixed, so the ultimate curvature and depth come from
                ' the envelope ends. ERRO2 = 0 then ends the inner loop after one pass.
                If V.teta_sd = 90 Then
                    alfa_de = 90
                    ck0B = V.v_K_elu(V.div - 1)
                    xLNopt = V.v_xLN_elu(V.div - 1)
                    ERRO2 = 0
                Else
                    If V.teta_sd = 0 Then
                        alfa_de = 0
                        ck0B = V.v_K_elu(0)
                        xLNopt = V.v_xLN_elu(0)
                        ERRO2 = 0
                    Else
                        ponto_elu = MaxRes(alfa_de, -999)
                        Mrdxopt = ponto_elu(1)
                        Mrdyopt = ponto_elu(2)
                        ck0B = ponto_elu(3)
                        xLNopt = ponto_elu(4)
                        ang_elu = ponto_elu(5)

                    End If
                End If

                ' These are the resistant moments at the trial fraction rd_opt of the ultimate
                ' curvature.
                ponto_rd = MaxRes(alfa_de, rd_opt * ck0B)
                V.MrdxB = ponto_rd(1)
                V.MrdyB = ponto_rd(2)

                If (V.teta_sd <> 0) And (V.teta_sd <> 90) Then
                    '-- Diferença entre as direções da solicitação e do momento resistente
                    dif_tg1 = Msdy_sol / Msdx_sol - V.MrdyB / V.MrdxB
                    dif_tg2 = -Msdx_sol / Msdy_sol + V.MrdxB / V.MrdyB

                    If Abs(dif_tg1) < Abs(dif_tg2) Then
                        ERRO2 = dif_tg1
                    Else
                        ERRO2 = dif_tg2
                    End If

                    If ERRO2 * d_aux_alfa > 0 Then
                        alfa_de += dalfa
                    Else
                        dalfa = (-dalfa) / (ERROL)
                        d_aux_alfa *= -1
                        alfa_de += dalfa
                    End If

                End If

                ' ik starts at 0, so the first pass already doubles both divisors to 4. After that
                ' they double every 400 passes and the steps shrink faster.
                If (ik Mod 400) = 0 Then
                    ERROL *= 2
                    Ebarra *= 2
                End If

                ' Once alfa_de passes 90, both divisors fall back to 2, giving larger steps again.
                If alfa_de > 90 Then
                    ERROL = 2
                    Ebarra = 2
                End If

                ' Setting ERRO2 to exactly the tolerance ends the loop, because the test is
                ' strictly greater than. The same device ends the outer loop below.
                If Abs(dalfa) < 0.0001 Then ERRO2 = toler
                ik = ik + 1
            End While

            '--- Condição para obter o momento nominal da linha neutra
            If V.teta_sd = 90 Then
                ' On the y axis the y moment is matched; elsewhere the x moment is matched, with
                ' the direction already fixed by the inner loop.
                drd2 = Msdy_sol - V.MrdyB
            Else
                drd2 = Msdx_sol - V.MrdxB
            End If

            If d_aux_rd * drd2 > 0 Then
                rd_opt += drd
            Else
                drd = (-drd) / Ebarra
                d_aux_rd *= -1
                rd_opt += drd
            End If

            If Abs(drd) < 0.0001 Then drd2 = toler

            ' ik counts inner passes across all outer passes, so this limits the whole search to
            ' about 1500 angle trials.
            If ik > 1500 Then drd2 = toler

        End While

        'Parcelas da curvatura para fins de inserção na Matriz [K][Mrd] 
        Dim Kr As Double
        Dim Kopt_x As Double        'Curvatura ÓTIMA projetada em x
        Dim Kopt_y As Double        'Curvatura ÓTIMA projetada em y

        ' The two products below are the components of Kr along the angle alfa_de.
        Kr = rd_opt * ck0B
        Kopt_x = Kr * Cos(alfa_de * PI / 180)
        Kopt_y = Kr * Sin(alfa_de * PI / 180)

        Dim reskx(3) As Double
        reskx(0) = Kr
        reskx(1) = Kopt_x
        reskx(2) = Kopt_y
        reskx(3) = alfa_de

        Return reskx

    End Function

    'FUNÇÃO PARA ESCREVER OS RESULTADOS DOS DIAGRAMAS
    Function DisplayDiag(ByVal Matriz, ByVal N)
        With RES
            For i = 0 To N
                .AppendText("Kr=" & Format(1000 * Matriz(i, 0), "0.00000000") & "    Mrd=" & Format(Matriz(i, 1), "0000.00") &
                            "    Kx=" & Format(1000 * Matriz(i, 2), "0.00000000") & "    Mrdx=" & Format(Matriz(i, 3), "0000.00") &
                            "    Ky=" & Format(1000 * Matriz(i, 4), "0.00000000") & "    Mrdy=" & Format(Matriz(i, 5), "0000.00") & vbNewLine)
            Next
        End With
        Return Nothing
    End Function

    'FUNÇÃO PARA ACHAR PONTOS DA ENVOLTÓRIA PARA UM MESMO TETA COM M//
    Function Diagramas()
        Dim i, j, cont As Integer
        Dim paralelo As Double
        Dim Mrdx, Mrdy, KT, K0, MrdT, KTx, KTy As Double
        Dim v1(3) As Double
        Dim v2(3) As Double
        Dim Mrd_alfa(V.div, 5) As Double
        Dim MK_teta(V.div, 5) As Double
        Dim MK_sepa(V.div, 5) As Double

        'VERIFICAÇÃO PARA ALFA CONSTANTE
        paralelo = 1 / (V.div)

        cont = 0
        ' Rows run from the full curvature down to zero in steps of 1/div, so row 0 holds the
        ' largest curvature. The last row has K0 = 0 and takes the zero-curvature return of
        ' EsfRes.
        For i = V.div To 0 Step -1

            ' xLN and alfa stay at the ultimate position while only the curvature is scaled.
            K0 = i * paralelo * V.MaxK
            v1 = EsfRes(V.MaxxLN, V.Maxalfa, K0)

            Mrd_alfa(cont, 0) = K0
            Mrd_alfa(cont, 1) = Sqrt(v1(1) ^ 2 + v1(2) ^ 2)
            Mrd_alfa(cont, 2) = Cos((V.Maxalfa * PI / 180)) * K0
            Mrd_alfa(cont, 3) = v1(1)
            Mrd_alfa(cont, 4) = Sin((V.Maxalfa * PI / 180)) * K0
            Mrd_alfa(cont, 5) = v1(2)
            cont += 1
        Next i

        RES.AppendText(vbNewLine & "RESULTADOS PARA UM MESMO ALFA" & vbNewLine & vbNewLine)
        DisplayDiag(Mrd_alfa, V.div)

        'VERIFICAÇÃO PARA TETA CONSTANTE
        cont = 0
        For i = V.div To 0 Step -1

            ' The x part comes from the alfa = 0 envelope point and the y part from the alfa = 90
            ' point. Each is scaled separately, and the two are joined by Pythagoras.
            v1 = EsfRes(V.v_xLN_elu(0), V.v_alfa_elu(0), i * paralelo * V.v_K_elu(0))
            v2 = EsfRes(V.v_xLN_elu(V.div - 1), V.v_alfa_elu(V.div - 1), i * paralelo * V.v_K_elu(V.div - 1))

            MK_teta(cont, 0) = Sqrt((i * paralelo * V.v_K_elu(0)) ^ 2 + (i * paralelo * V.v_K_elu(V.div - 1)) ^ 2)
            MK_teta(cont, 1) = Sqrt(v1(1) ^ 2 + v2(2) ^ 2)
            MK_teta(cont, 2) = (i * paralelo * V.v_K_elu(0))
            MK_teta(cont, 3) = v1(1)
            MK_teta(cont, 4) = (i * paralelo * V.v_K_elu(V.div - 1))
            MK_teta(cont, 5) = v2(2)

            cont += 1

        Next i

        RES.AppendText(vbNewLine & "RESULTADOS DE Kx e Ky DESACOPLADOS" & vbNewLine & vbNewLine)
        DisplayDiag(MK_teta, V.div)

        'VERIFICAÇÃO ALFA E TETA VARIÁVEIS
        cont = 1
        ' Row 0 is the origin, and the rows then rise with i, unlike the other two tables.
        MK_sepa(0, 0) = 0
        MK_sepa(0, 1) = 0
        MK_sepa(0, 2) = 0
        MK_sepa(0, 3) = 0
        MK_sepa(0, 4) = 0
        MK_sepa(0, 5) = 0

        For i = 1 To V.div
            MsgBox(i * paralelo)
            ' Intermediate rows solve for the curvature at the fraction i/div of the envelope
            ' moments. The last row takes the envelope point itself.
            If i <> V.div Then
                Mrdx = i * paralelo * V.MaxMrdx
                Mrdy = i * paralelo * V.MaxMrdy
                v1 = K_f_MsxMsy(V.Nsd, Mrdx, Mrdy)

                KT = v1(0)
                MrdT = Sqrt(Mrdx ^ 2 + Mrdy ^ 2)
                KTx = v1(1)
                KTy = v1(2)
            Else
                Mrdx = V.MaxMrdx
                Mrdy = V.MaxMrdy
                KT = V.MaxK
                MrdT = Sqrt(Mrdx ^ 2 + Mrdy ^ 2)
                KTx = V.MaxK * Cos((V.Maxalfa * PI / 180))
                KTy = V.MaxK * Sin((V.Maxalfa * PI / 180))
            End If

            MK_sepa(cont, 0) = KT
            MK_sepa(cont, 1) = MrdT
            MK_sepa(cont, 2) = KTx
            MK_sepa(cont, 3) = Mrdx
            MK_sepa(cont, 4) = KTy
            MK_sepa(cont, 5) = Mrdy

            cont += 1
        Next i

        RES.AppendText(vbNewLine & "RESULTADOS PARA UM MESMO TETA" & vbNewLine & vbNewLine)
        DisplayDiag(MK_sepa, V.div)

        'Desenhar os gráficos
        Chart1.Titles(0).Text = "Diagrama M x k para um mesmo 'teta' "
        Chart2.Titles(0).Text = "Diagrama M x k para um mesmo 'alfa' "
        Chart3.Titles(0).Text = "Diagrama M x k desacoplado"

        Chart1.ChartAreas(0).AxisX.Minimum = 0
        Chart1.ChartAreas(0).AxisY.Minimum = 0

        Chart2.ChartAreas(0).AxisX.Minimum = 0
        Chart2.ChartAreas(0).AxisY.Minimum = 0

        Chart3.ChartAreas(0).AxisX.Minimum = 0
        Chart3.ChartAreas(0).AxisY.Minimum = 0

        Chart1.ChartAreas(0).AxisX.Interval = 0.04
        Chart1.ChartAreas(0).AxisY.Interval = 20

        Chart2.ChartAreas(0).AxisX.Interval = 0.04
        Chart2.ChartAreas(0).AxisY.Interval = 20

        Chart3.ChartAreas(0).AxisX.Interval = 0.04
        Chart3.ChartAreas(0).AxisY.Interval = 20

        ' All three charts take their limits from MK_teta row 0, its largest curvature and moment.
        Chart1.ChartAreas(0).AxisX.Maximum = 1000 * MK_teta(0, 0)
        Chart1.ChartAreas(0).AxisY.Maximum = MK_teta(0, 1)

        Chart2.ChartAreas(0).AxisX.Maximum = 1000 * MK_teta(0, 0)
        Chart2.ChartAreas(0).AxisY.Maximum = MK_teta(0, 1)

        Chart3.ChartAreas(0).AxisX.Maximum = 1000 * MK_teta(0, 0)
        Chart3.ChartAreas(0).AxisY.Maximum = MK_teta(0, 1)

        'CHART PARA K M//
        For j = 0 To 2
            For i = 0 To V.div
                If j = 0 Then
                    ' Points are only appended here. Button2 clears them, so without it a new run
                    ' adds to the old curves.
                    Chart1.Series("Mrd_teta").Points.AddXY(1000 * MK_sepa(i, 0), MK_sepa(i, 1))
                    Chart2.Series("Mrd_alfa").Points.AddXY(1000 * Mrd_alfa(i, 0), Mrd_alfa(i, 1))
                    Chart3.Series("Mrd_desa").Points.AddXY(1000 * MK_teta(i, 0), MK_teta(i, 1))
                End If
                If j = 1 Then
                    Chart1.Series("Mrdx_teta").Points.AddXY(1000 * MK_sepa(i, 2), MK_sepa(i, 3))
                    Chart2.Series("Mrdx_alfa").Points.AddXY(1000 * Mrd_alfa(i, 2), Mrd_alfa(i, 3))
                    Chart3.Series("Mrdx_desa").Points.AddXY(1000 * MK_teta(i, 2), MK_teta(i, 3))
                End If
                If j = 2 Then
                    Chart1.Series("Mrdy_teta").Points.AddXY(1000 * MK_sepa(i, 4), MK_sepa(i, 5))
                    Chart2.Series("Mrdy_alfa").Points.AddXY(1000 * Mrd_alfa(i, 4), Mrd_alfa(i, 5))
                    Chart3.Series("Mrdy_desa").Points.AddXY(1000 * MK_teta(i, 4), MK_teta(i, 5))
                End If
            Next i
        Next j

        Return Nothing
    End Function

    'FUNÇÃO PRINCIPAL, QUE CHAMA AS DEMAIS FUNÇÕES
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Declarar Variaveis Locais
        Dim K, Kx, Ky, alfa As Double
        Dim Verif As String
        Dim curvaturas(3) As Double

        'LER DADOS DA GRID    ---------------------------------------------------------------------------------------------------
        V.base = Convert.ToDecimal(TB_base.Text)        'cm
        V.altura = Convert.ToDecimal(TB_altura.Text)    'cm
        V.cobrim = Convert.ToDecimal(TB_cobrimento.Text)   'cm
        V.nbarver = Convert.ToInt16(CB_barver.Text)
        V.nbarhor = Convert.ToInt16(CB_barhor.Text)
        ' Convert.ToDecimal follows the current culture, so the default "1,5" reads as 1.5 only
        ' where the comma is the decimal mark.
        V.diametro = 0.1 * Convert.ToDecimal(TB_diametro.Text)  'cm
        ' 1 MPa = 0.1 kN/cm2. Example: fck 25 gives 2.5, and after 1.4 the fcd is about 1.786.
        V.fck = 0.1 * Convert.ToDecimal(CB_fck.Text)   'kN/cm2
        V.fyk = 0.1 * Convert.ToDecimal(TB_fyk.Text)   'kN/cm2
        V.Nsd = Convert.ToDecimal(TB_Nsd.Text)
        V.Msdx = Convert.ToDecimal(TB_Msdx.Text)
        V.Msdy = Convert.ToDecimal(TB_Msdy.Text)
        V.div = Convert.ToDecimal(TB_div.Text)

        'CALCULAR O restante dos DADOS ---------------------------------------------------------------------------------------------------
        V.fcd = (V.fck / 1.4) 'kN/cm2
        V.fyd = (V.fyk / 1.15) 'kN/cm2
        V.b2 = V.base / 2
        V.h2 = V.altura / 2
        ' Example: 16 mm gives 1.6 cm and Ab of about 2.011 cm2.
        V.Ab = PI / 4 * V.diametro ^ 2 'área de aço

        'Parametros geométricos
        V.nbar_tot = 2 * V.nbarver + 2 * V.nbarhor - 4 'número de barras
        V.Ay = V.nbar_tot * V.Ab 'área total de aço da seção
        V.Ac = V.altura * V.base 'área de concreto
        V.As_min = Math.Max((0.024 * V.fcd / V.fyd) * V.Ac, 0.0015 * V.Ac) 'Área mínima de aço
        V.As_max = 0.04 * V.Ac 'Área máxima de aço

        'Definição da capacidade mínima de compressão e tração
        Dim buscar_erro As Double 'Concreto e armaduras resistiram ao esforço
        Dim Nc_max As Double 'carga axial máxima de compressão
        Dim Nt_max As Double 'carga axial máxima de tração

        ' Every check below runs and shows its own message. The calculation starts only if none of
        ' them failed.
        buscar_erro = 1
        ' Verificação de segurança Para Nsd
        Nc_max = V.Ac * 0.85 * V.fcd + V.Ay * V.fyd 'capacidade axial de compressão máxima resistente da estrutura
        ' EsfRes takes the concrete at 0.85*fcd. Example with the defaults: Nc_max is about
        ' 900*0.85*1.786 + 16.08*43.48, roughly 2065 kN.
        Nt_max = -V.Ay * V.fyd 'capacidade axial de tração máxima resistente da estrutura
        If V.Nsd > Nc_max Then 'Verifica se excede o Nd de compressão máximo
            MsgBox("ERRO! Nsd maior do que a capacidade de resistência à compressão da seção." & vbNewLine & "Nrdc = " & Format(Nc_max, "0000.00") & "kN  Nsd=" & Format(V.Nsd, "0000.00") & "kN")
            buscar_erro = 0
        End If

        If V.Nsd < Nt_max Then 'Verifica se excede o Nd de tração  máximo
            MsgBox("ERRO! Nsd maior do que a capacidade de resistência à tração da seção." & vbNewLine & "Nrdc = " & Format(Nt_max, "0000.00") & "kN  Nsd=" & Format(V.Nsd, "0000.00") & "kN")
            buscar_erro = 0
        End If

        ' Verificação de segurança para As mínimo e máximo
        If V.Ay > V.As_max Then 'Taxa de armadura excede a maxima
            MsgBox("ERRO! Taxa de armadura excede o máximo permitido por norma." & vbNewLine & "As_max = " & Format(V.As_max, "000.000") & "cm2   As=" & Format(V.Ay, "000.000") & "cm2")
            buscar_erro = 0
        End If

        If V.Ay < V.As_min Then 'Taxa de armadura excede a minima
            MsgBox("ERRO! Taxa de armadura inferior ao permitido por norma." & vbNewLine & "As_max = " & Format(V.As_min, "000.000") & "cm2   As=" & Format(V.Ay, "000.000") & "cm2")
            buscar_erro = 0
        End If

        'Chamada das demais funções
        If buscar_erro = 1 Then
            Geometria()
            Envoltoria()
            MsgBox("Fim da Envoltória")

            Verif = Verif_Seguranca()
            MsgBox("Fim da Verificação de Segurança =" & Verif)

            If Verif = "OK" Then 'DENTRO DA ENVOLTÓRIA
                MsgBox("000")

                RES.AppendText(vbNewLine & "OK! Ponto dentro da envoltória!" & vbNewLine)

                MsgBox("001")
                curvaturas = K_f_MsxMsy(0, 0, 0)
                MsgBox("002")

                K = curvaturas(0)
                Kx = curvaturas(1)
                Ky = curvaturas(2)
                alfa = curvaturas(3)

                RES.AppendText(vbNewLine & "Curvaturas para o ponto de solicitação na envoltória:" & vbNewLine)
                RES.AppendText("(1000x) K =" & Format(1000 * K, "0.0000000") & vbNewLine & "(1000x) Kx =" & Format(1000 * Kx, "0.0000000") & vbNewLine & "(1000x) Ky =" & _
                Format(1000 * Ky, "0.0000000") & vbNewLine)

                Diagramas()
            Else 'FORA DA ENVOLTÓRIA- DAR O AVISO
                RES.AppendText(vbNewLine & "ERRO! PONTO FORA DA ENVOLTÓRIA!" & vbNewLine)
            End If
        End If

        'FIM DO CÓDIGO PARA VERIFICAR SEGURANÇA
        '-----------------------------------------------------------------------------------------------------------------------------------------------

    End Sub

    'FUNÇÃO QUE LIMPA A JANELA PARA UM NOVO TESTE
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RES.Clear()
        Chart1.Series("Mrd_teta").Points.Clear()
        Chart1.Series("Mrdx_teta").Points.Clear()
        Chart1.Series("Mrdy_teta").Points.Clear()
        Chart2.Series("Mrd_alfa").Points.Clear()
        Chart2.Series("Mrdx_alfa").Points.Clear()
        Chart2.Series("Mrdy_alfa").Points.Clear()
        Chart3.Series("Mrd_desa").Points.Clear()
        Chart3.Series("Mrdx_desa").Points.Clear()
        Chart3.Series("Mrdy_desa").Points.Clear()
    End Sub

End Class
