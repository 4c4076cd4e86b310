Imports System.Math

Public Class Form1

    ''' <summary>
    ''' Shared state for the whole calculation. Every function reads and writes these fields, so the
    ''' call order in Button1 matters. Lengths are in cm, forces in kN, stresses in kN/cm² and
    ''' moments in kN·m.
    ''' </summary>
    Public Class V
        '--- Variáveis para Entrada
        Public Shared base As Double            'Dimensão da Base em cm
        Public Shared altura As Double          'Dimensão da Altura em cm
        Public Shared diametro As Double        'Diâmetro da Barra de Aço em cm
        Public Shared cobrim As Double          'Cobrimento de Concreto
        Public Shared Msdx As Double            'Momento Solicitante de Cálculo em x
        Public Shared Msdy As Double            'Momento Solicitante de Cálculo em y
        Public Shared Nsd As Double             'Força Normal Solicitante de Cálculo
        Public Shared fck As Double             'Resistência Característica do Concreto
        Public Shared fyk As Double             'Resistência Característica do Aço
        Public Shared gama_f3 As Double         'Coeficientes Parciais Gamaf3
        Public Shared aresta_b As Double        'Largura da Aresta [cm]
        Public Shared aresta_h As Double        'Altura da Aresta [cm]
        Public Shared teta_sd As Double         'Ângulo da Solicitação de Cálculo (0 a 90º)

        '--- Variáveis Auxiliares
        Public Shared b2 As Double          'Distância à borda em x
        Public Shared h2 As Double          'Distância à borda em y
        Public Shared Ab As Double          'Área da Barra de Aço em cm²
        Public Shared fcd As Double        'resistência Minorada de Cálculo do Concreto
        Public Shared fyd As Double         'Resistência Minorada de Cálculo do Aço
        Public Shared Nrdc As Double
        Public Shared Nrdt As Double

        '--- Variáveis para Resultados
        Public Shared K_ponto As Double
        Public Shared Kx_ponto As Double
        Public Shared Ky_ponto As Double
        Public Shared alfa_ponto As Double

        '--- Variáveis de entrada Inteiras
        Public Shared nbarver As Integer       'Número de Barras em Y
        Public Shared nbarhor As Integer       'Número de Barras em X

        '--- Variáveis Internas da Função Geometria
        Public Shared nfibras_tot As Integer  'Quantidade de Fibras
        Public Shared nbar_tot As Integer  'Número de Barras
        Public Shared div As Integer           'Quantidade de Iterações de De Ângulo
        Public Shared divk As Integer          'Quantidade de Iterações de Kx e Ky Desacoplados
        Public Shared ig As Integer            'Controle pra mudança do alfa\teta
        Public Shared fib_cx() As Double       'Centróide das Fibras em x
        Public Shared fib_cy() As Double       'Centróide das Fibras em y
        Public Shared barra_cx() As Double     'Centróide das Armaduras em x
        Public Shared barra_cy() As Double     'Centróide das Armaduras em y

        '--- Variáveis para Resultados
        Public Shared v_xLN_elu() As Double     '---Armazenará a profundidade de linha neutra no ELU
        Public Shared v_K_elu() As Double       '---Armazenará as curvaturas no ELU
        Public Shared v_Mrdx_elu() As Double    '---Armazenará o momento de cálculo resistente da seção em x
        Public Shared v_Mrdy_elu() As Double    '---Armazenará o momento de cálculo resistente da seção em y
        Public Shared v_alfa_elu() As Double    '---Armazenará o ângulo que gerou o resultado
        Public Shared v_teta_elu() As Double    '---Armazenará o ângulo, ótimo, para uma reta entre a Origem e a solicitação
        Public Shared MK_alfa(,) As Double      '---Variável auxiliar no processamento dos dados
        Public Shared MK_teta(,) As Double      '---Variável auxiliar no processamento dos dados
        Public Shared MK_sepa(,) As Double      '---Separação das curvaturas e Resistência

        '--- Variáveis da Função Verif_Seguranca
        Public Shared Ay As Double              'Área total de aço
        Public Shared Ac As Double              'Área total de concreto
        Public Shared As_max As Double          'Área máxima de aço [cm²]
        Public Shared As_min As Double          'Área mínima de aço [cm²]
        Public Shared MaxMrdx As Double         'Momento Máximo resistente nó eixo X
        Public Shared MaxMrdy As Double         'Momento Máximo resistente nó eixo Y
        Public Shared Maxalfa As Double         'Ângulo onde está o momento de cálculo resistente
        Public Shared MaxxLN As Double          'Profundidade do Centro de Rotação referente ao Momento de cálculo máximo resistente
        Public Shared MaxK As Double            'Curvatura referente ao Momento de cálculo máximo resistente

        '--- Variáves para a função K_f_MsxMsy
        Public Shared MrdxB As Double           'Momento resistente em x
        Public Shared MrdyB As Double           'Momento resistente em y

        '--- Variável para ler dados fornecidos por arquivo externo do Pcalc
        Public Shared KM(2, 100) As Double      'Dados em Metros!!!
        ''' <summary>
        ''' -1 means no reference file is loaded; Carrega_Pcalc sets it to the last filled column.
        ''' </summary>
        Public Shared cont_KM As Integer = -1

        '--- Variáveis para a função Diagramas
        Public Shared Array_Kr(200) As Double
        Public Shared Array_Mw(200) As Double

        '--- Variável criada para armazenar par valores para impressão Momento k(x1000) Mr
        Public Shared C(9, 200) As Double

        '--- Variávies para a função Geometria
        Public Shared Msdr As Double            'Momento Solicitante de Cálculo 
    End Class

    '-----------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------

    '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@ FUNÇÕES @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
    '-- Função para Plotagem dos Resultados Vetoriais no Campo Textual
    '-- Motivo da criação: Otimizar apresentação dos resultados como Matrizes (Vetores)
    'Texto   -> String a ser apresentado no campo textual
    'N       -> Quantidade de iterações para a apresentação dos valores no campo textual
    'Vetor   -> Vetor com os valores a serem apresentados
    Function PlotarVetor(Texto, N, Vetor)
        ' Prints the first N entries, each followed by "; ".
        RES.AppendText(vbCrLf & Texto & vbCrLf)
        For i = 0 To N - 1
            RES.AppendText(Vetor(i) & "; ")
        Next
        Return Nothing
    End Function

    '-------------------------------------
    '-- Criação da malha para discretizar a área de concreto
    '-- Fórmula utilizada para encontrar a posição das areas infinitesimais (FIBRAS)
    Function Geometria()

        ' Builds the fiber mesh and the perimeter bar positions, with coordinates in cm from the
        ' lower left corner, and sets teta_sd. Must run before EsfRes.
        Dim Sd_y As Double
        Dim Sd_x As Double

        Dim nx As Integer                                   '---> Número pontos em x
        Dim ny As Integer                                   '---> Número pontos em y
        Dim i As Integer, j As Integer                      '---> Contadores


        '-- Encontra o angulo teta = Atan(My / Mx)
        If V.Msdx = 0 Then
            V.teta_sd = 90
        Else
            If V.Msdy = 0 Then
                V.teta_sd = 0
            Else
                ' Abs folds every sign combination into 0 to 90 degrees.
                V.teta_sd = Abs(Atan(V.Msdy / V.Msdx) * 180 / PI)
            End If
        End If

        '-- Arestas As arestas devem ter divisão compatível, ou seja, 
        '-- a(b/h ou h/b) e tal que seja número inteiro
        If V.base > V.altura Then
            ' The longer side gets 50 fibers, and the shorter side gets the nearest whole count of
            ' similar size. For example, base 60 and altura 25 give 1.2 cm × 25/21 cm, and 50 × 21
            ' = 1050 fibers.
            V.aresta_b = V.base / 50
            V.aresta_h = V.altura / Round(V.altura / V.aresta_b, 0)
        Else
            V.aresta_h = V.altura / 50
            V.aresta_b = V.base / Round(V.base / V.aresta_h, 0)
        End If

        nx = Convert.ToInt16(Round((V.base / V.aresta_b), 0))      'Definicao do Número de pontos em x
        ny = Convert.ToInt16(Round((V.altura / V.aresta_h), 0))    'Definicao do Número de pontos em y
        V.nfibras_tot = nx * ny                                     'Número Total de fibras
        V.nbar_tot = V.nbarver * 2 + V.nbarhor * 2 - 4              'Número Total de barras
        ' Upper bounds equal the counts, leaving one spare entry; the loops use 0 to count - 1.
        ReDim V.fib_cx(V.nfibras_tot)
        ReDim V.fib_cy(V.nfibras_tot)
        ReDim V.barra_cx(V.nbar_tot)
        ReDim V.barra_cy(V.nbar_tot)                                  'Dimensionando os vetores para o número de fibras

        '---- Fibras
        Dim k As Integer = 0                                    '---> Contador de Fibras
        '-- Vetor das Fibras
        For j = 0 To (ny - 1)
            For i = 0 To (nx - 1)
                V.fib_cx(k) = i * V.aresta_b + V.aresta_b / 2 '---> Localizando o centro da fibra em x
                V.fib_cy(k) = j * V.aresta_h + V.aresta_h / 2 '---> Localizando o centro destas mesmas fibras em y
                k += 1                                          '---> Incrementação do contador de área infinitesimal
            Next
        Next

        '---- Armaduras
        Sd_y = (V.altura - 2 * V.cobrim) / (V.nbarver - 1)
        ' Bars sit at cobrim from each face and are evenly spaced. A count of 1 makes this a
        ' division by zero; the combo lists start at 2.
        Sd_x = (V.base - 2 * V.cobrim) / (V.nbarhor - 1)
        k = 0
        For j = 0 To (V.nbarver - 1)
            For i = 0 To (V.nbarhor - 1)
                ' Only grid points on the edge are kept, giving nbar_tot bars.
                If j = 0 Or i = 0 Or j = V.nbarver - 1 Or i = V.nbarhor - 1 Then
                    V.barra_cx(k) = V.cobrim + Sd_x * i
                    V.barra_cy(k) = V.cobrim + Sd_y * j
                    k = k + 1
                End If
            Next
        Next

        Return Nothing
    End Function

    '-------------------------------------
    '-- Esforço Resistente
    'Cálculo do esforço resistente dada uma curvatura e distribuição de Deformação
    Function EsfRes(xLN, alfa, K0)

        Dim ep As Double                                 'Curvatura
        Dim sigm As Double                               'Fração da tensão do concreto na fibra

        Dim sig As Double                                'Deformação / tensão
        Dim dx_cg As Double                              'Distância ao CG em x
        Dim m As Integer                                 'Contador
        Dim Sd_y As Double                               'Distância à linha neutra
        Dim dy_cg As Double                              'Distância ao CG em y

        '-- Rotina para encontrar a equação da reta que passa pelo centro de rotação e a linha neutra da seção (alfa+90)
        Dim hy_inativo As Double, tg_alfa As Double, h_max As Double, prof_LN As Double, bx As Double

        '-- Precisamos primeiro, converte de graus para radianos, por meio da relação: angulo[°]*pi/180°
        alfa = alfa * PI / 180
        '--> Obs.: alfa[rad] = [Pi/2(90°) a zero(0°)]
        tg_alfa = Tan(alfa)                                               '---> slope para centro de rotacao (tangente)
        ' At alfa = 0 this is altura - cobrim, and at alfa = 90 it is base - cobrim. Between them
        ' it is that corner-to-bar span measured normal to the neutral line.
        h_max = (V.altura - V.cobrim) * Cos(alfa) + (V.base - V.cobrim) * Sin(alfa) '---> Altura de fibra mais comprimida
        prof_LN = xLN * h_max                                             '---> Profundidade da linha neutra
        bx = h_max - prof_LN                                              '---> Ponto de encontro da tracao com a reta

        ' The neutral line is y = hy_inativo + tg_alfa·x, with coordinates from the lower left
        ' corner as set in Geometria. At alfa = 90, Cos is tiny but not zero. Each distance below
        ' is multiplied by Cos, which keeps it finite.
        hy_inativo = V.altura - prof_LN / Cos(alfa)                       '---> Altura de concreto não atuante

        ' -999 is a sentinel for "no imposed curvature": the ultimate curvature is derived from
        ' the strain limits at this depth. Any other K0 is used as the curvature itself.
        If K0 = -999 Then                                           'Condição para poder entrar com um cálculo de curvatura.

            ' 0.259 is the depth ratio at which both limits are reached together: 0.0035 / (0.0035
            ' + 0.01) = 0.259. At or below it, the steel strain of 0.01 over bx governs. Above it,
            ' the concrete strain of 0.0035 over prof_LN governs. Distances are in cm, so
            ' curvature comes out in 1/cm.
            If xLN <= 0.259 Then                                    'Para xLN <= xLNlim domínios antigos
                ep = 0.01 / (bx)
            ElseIf xLN > 0.259 Then                                 'Para xLN > xLNlim domíno 4a
                ep = 0.0035 / (prof_LN)
            End If
        Else
            ep = K0
        End If

        '-- Para a curvatura igual a zero, o esforço resistenta é Zero
        ' e a curvatura tangente é também zero, com a altura de compressão
        ' sendo a altura total da seção
        If ep = 0 Then
            Dim Res_Esf(5) As Double
            ' Returning Nsd as the normal force makes the relative error in MaxRes zero, so its
            ' search ends on the first pass. This branch returns six entries and the other returns
            ' four; callers read only indexes 0 to 3.
            Res_Esf(0) = V.Nsd
            Res_Esf(1) = 0
            Res_Esf(2) = 0
            Res_Esf(3) = 0
            Res_Esf(4) = 0
            Res_Esf(5) = 0

            Return Res_Esf
        Else

            '-- Cálculo dos ESFORÇOS RESISTENTES
            Dim nMrdx As Double = 0, nMrdy As Double = 0              'Momento Resistente do concreto
            Dim Nrd_conc As Double, nNrd As Double
            Dim Nrd_bar As Double, Mrdx_bar As Double, Mrdy_bar As Double
            '-- Tensões e Momentos das Fibras Comprimidas
            nNrd = 0
            ' In this loop Sd_y is the signed perpendicular distance from the fiber to the neutral
            ' line. Only fibers with Sd_y > 0 (the compressed side) add stress, so concrete in
            ' tension carries nothing.
            For m = 0 To V.nfibras_tot - 1 Step 1
                '-- Distância da fibra à linha neutra
                Sd_y = (V.fib_cy(m) - (hy_inativo + tg_alfa * V.fib_cx(m))) * Cos(alfa)

                dy_cg = V.fib_cy(m) - V.h2                              '---> distância da fibra ao CG em y
                dx_cg = (V.fib_cx(m) - V.b2)                            '---> distância da fibra ao CG em x

                '--- Determinação das deformações ao longo da seção
                sig = Sd_y * ep

                'SELECIONAR FIBRAS ACIMA DA LINHA NEUTRA (COMPRIMIDAS)
                If Sd_y > 0 Then
                    '-- Condição para uma CURVA de CONCRETO PARABÓLICA
                    If sig >= 0.002 Then
                        'Trecho de tensão constante
                        sigm = 1
                    Else
                        'Trecho parabólico
                        sigm = 1 - (1 - ((sig) / (0.002))) ^ (2)
                    End If
                End If

                ' sigm follows the parabola up to strain 0.002 and stays at 1 beyond it. For
                ' example, strain 0.001 gives 1 - 0.5² = 0.75.
                If Sd_y > 0 Then           'FIBRAS COMPRIMIDAS
                    '-- Cálculo dos esforços RESISTENTE DE COMPRESSÃO do concreto
                    'Considerando uma curva parabólica
                    Nrd_conc = V.gama_f3 * V.fcd * sigm * V.aresta_b * V.aresta_h  'TUBO de ESFORÇO RESISTENTE
                    Mrdx_bar = Nrd_conc * dy_cg
                    Mrdy_bar = -Nrd_conc * dx_cg

                    nNrd += Nrd_conc
                    '-- Cálculo do Momento RESISTENTE de concreto
                    nMrdx += Mrdx_bar * 0.01
                    ' The factor 0.01 turns kN·cm into kN·m. Lever arms are measured from the
                    ' section centre (b2, h2), and the y moment takes the opposite sign of the x
                    ' offset.
                    nMrdy += Mrdy_bar * 0.01
                End If
            Next m

            '-- Tensões e Momentos das Armaduras
            Dim Mrdx_bar1 As Double = 0, Mrdy_bar1 As Double = 0, Nrd_bar1 As Double = 0
            Dim Mrdx_bar2 As Double = 0, Mrdy_bar2 As Double = 0, Nrd_bar2 As Double = 0
            ' Steel stress is 21000 kN/cm² times strain, so strain 0.001 gives 21 kN/cm².
            ' Compressed bars lose 0.85·fcd because the fiber mesh also covers the bar area.
            ' Compression is positive and tension negative.
            For m = 0 To V.nbar_tot - 1 Step 1
                '-- Distância da barra à linha neutra
                Sd_y = (V.barra_cy(m) - (hy_inativo + tg_alfa * V.barra_cx(m))) * Cos(alfa)

                dy_cg = V.barra_cy(m) - V.h2
                dx_cg = V.barra_cx(m) - V.b2

                '-- Tensão na armadura pela lei de Hooke com a deformação de projeto
                sig = 21000 * (Sd_y * ep)

                '-- Barras comprimidas descontam a tensão do concreto e a tensão é limitada ao escoamento
                If Sd_y > 0 And sig > 0 Then sig -= 0.85 * V.fcd
                ' Stress is capped at ±fyd, giving an elastic, perfectly plastic steel.
                If sig > V.fyd Then sig = V.fyd
                If sig < -V.fyd Then sig = -V.fyd

                '-- Cálculo dos ESFORÇOS RESISTENTES da armadura
                Nrd_bar = sig * V.Ab

                ' Compressed and tensioned bars are summed apart and then added together, so the
                ' split does not change Nrd, Mrdx or Mrdy.
                If Sd_y > 0 Then
                    Nrd_bar2 += Nrd_bar
                    '-- Cálculo do Momento RESISTENTE de ARMADURA
                    Mrdx_bar = Nrd_bar * dy_cg
                    Mrdy_bar = -Nrd_bar * dx_cg

                    Mrdx_bar2 += 0.01 * Mrdx_bar
                    Mrdy_bar2 += 0.01 * Mrdy_bar
                Else
                    Nrd_bar1 += Nrd_bar
                    Mrdx_bar = Nrd_bar * dy_cg
                    Mrdy_bar = -Nrd_bar * dx_cg

                    Mrdx_bar1 += 0.01 * Mrdx_bar
                    Mrdy_bar1 += 0.01 * Mrdy_bar

                End If

            Next m

            '--- Atribuição de Esforços Resistentes para a formação dos pares de valores para a montagem da Matriz K e Mrd
            Dim Nrd As Double
            Dim Mrdx As Double
            Dim Mrdy As Double
            ' Nrd is positive in compression, the same sign rule as Nsd.
            Nrd = nNrd + Nrd_bar1 + Nrd_bar2
            Mrdx = nMrdx + Mrdx_bar1 + Mrdx_bar2
            Mrdy = nMrdy + Mrdy_bar1 + Mrdy_bar2

            Dim Res_Esf(3) As Double
            Res_Esf(0) = Nrd
            Res_Esf(1) = Mrdx
            Res_Esf(2) = Mrdy
            Res_Esf(3) = ep

            Return Res_Esf
        End If
    End Function


    '-------------------------------------
    '-- Função para encontrar o equilíbrio da força normal por bisseção
    'Função que dado um ângulo, encontra a profundidade da linha neutra e os esforços resistentes
    Function MaxRes(ByVal alfa, ByVal K0)
        ' For one neutral-line angle alfa in degrees, finds the relative depth xLN at which the
        ' section's normal force equals Nsd. With K0 = -999 the curvature is the ultimate one at
        ' each trial depth; otherwise K0 stays fixed. Returns Nrd, Mrdx, Mrdy, curvature, xLN and
        ' the moment angle in degrees.
        Dim Mrdx_elu As Double
        Dim Mrdy_elu As Double
        Dim Ke As Double
        Dim Nde As Double
        Dim dxLN As Double
        Dim div_aux As Double
        Dim dNde As Double
        Dim d_aux As Double
        Dim ang_elu As Double

        Dim PAE(4) As Double

        '--- Input inicial de Nd para o leitor
        Dim xLN_elu As Double = 0.5                         '>>>> Chute inicial para Iniciar a Interação!!!
        ' Starting from xLN = 0.5, the step is reversed and halved on each sign change of the
        ' error: 0.25, -0.125, 0.0625, and so on.
        dxLN = 0.25                                         '>>>> Passo inicial da linha neutra!!!
        d_aux = 1                                           '>>>> Auxiliar para mudar o sinal de dxLN
        dNde = 10000                                        '>>>> ERRO Inicial
        div_aux = 2                                         '>>>> Divisor do passo

        Dim res() As Double
        ' Dividing by a negative Nsd flips the sign of the error, so for tension the first step is
        ' negative to keep moving toward equilibrium.
        If V.Nsd < 0 Then dxLN = -0.25


        ' Ends when the normal-force error is within 0.01% of Nsd. Nsd must not be zero;
        ' Envoltoria replaces zero with 0.001.
        While (Abs(dNde) > 0.0001)                          '>>>> Condição de Parada

            ' Chamada da função para cálculo dos esforços de cálculo resistentes
            PAE = EsfRes(xLN_elu, alfa, K0)

            Nde = PAE(0)
            Mrdx_elu = PAE(1)
            Mrdy_elu = PAE(2)
            Ke = PAE(3)

            '-- Calculando o Erro no Cálculo
            dNde = (V.Nsd - Nde) / V.Nsd                    '--> ERRO RELATIVO da interação.

            If (dNde * d_aux > 0) Then                      '>>>> Condição de manutenção do sinal dxLN
                xLN_elu = xLN_elu + dxLN                    '>>>> Mantem o sinal
            Else
                dxLN = (-dxLN / div_aux)
                d_aux = (-1 * d_aux)
                xLN_elu = xLN_elu + dxLN                    '>>>> Muda o sinal
            End If
        End While

        'Determinando o ângulo teta do momento resistente
        If Mrdx_elu = 0 Then                                        'Condição para cálculo do ângulo
            ' Abs folds the angle into 0 to 90 degrees. Mrdx = 0 gives 90 even when Mrdy is also
            ' zero.
            ang_elu = 90
        Else
            If Mrdy_elu = 0 Then
                ang_elu = 0
            Else
                ang_elu = Abs(Atan(Mrdy_elu / Mrdx_elu) * 180 / PI)
            End If
        End If

        ReDim res(5)
        'Armazenando os resultados a serem mostrados
        res(0) = Nde
        res(1) = Mrdx_elu
        res(2) = Mrdy_elu
        res(3) = Ke
        res(4) = xLN_elu
        res(5) = ang_elu

        Return res
    End Function

    '-------------------------------------
    '-- Função para Encontrar o Momento Máximo para cada ângulo (Envoltória)
    Function Envoltoria()
        'Inputando os parâmetros iniciais da rodadas
        Dim ang As Double
        ' Runs MaxRes at div evenly spaced angles from 0 to 90 degrees and stores each result at
        ' the same index in the v_*_elu arrays. Later steps read index 0 as the x axis and div - 1
        ' as the y axis.
        Dim am As Integer                               'Contador
        Dim d(5) As Double


        ' MaxRes divides by Nsd. The change stays in the shared V.Nsd for the rest of the run.
        If V.Nsd = 0 Then V.Nsd = 0.001

        'Reduzindo uma unidade para encontrar os valores ao longo do ângulo.
        ReDim V.v_Mrdx_elu(V.div - 1)
        ReDim V.v_Mrdy_elu(V.div - 1)
        ReDim V.v_alfa_elu(V.div - 1)
        ReDim V.v_teta_elu(V.div - 1)
        ReDim V.v_xLN_elu(V.div - 1)
        ReDim V.v_K_elu(V.div - 1)

        am = 0
        RES.AppendText("RESULTADOS DA ENVOLTÓRIA:" + vbCrLf + vbCrLf)
        RES.AppendText(String.Format("{0,-5}|{1,-10}|{2,-10}|{3,-10}|{4,-10}|{5,-10}|", "ang", "Mrdx_elu", "Mrdy_elu", "teta_elu", "xLN_elu", "K_elu") + vbCrLf)
        For m = 0 To V.div - 1 Step 1

            ' Both ends are included, so div = 10 gives steps of 10 degrees. div must be at least
            ' 2.
            ang = m * (90 / (V.div - 1))

            'Cálculo de Envoltoria
            d = MaxRes(ang, -999)

            RES.AppendText(String.Format("{0,-5:#0.00}|{1,-10:######0.00}|{2,-10:######0.00}|{3,-10:######0.00}|{4,-10:0.0000E+00}|{5,-10:0.0000E+00}|", ang, d(1), d(2), d(5), d(4), 1000 * d(3)) + vbCrLf)

            V.v_Mrdx_elu(am) = d(1)
            V.v_Mrdy_elu(am) = d(2)
            V.v_alfa_elu(am) = ang
            V.v_teta_elu(am) = d(5)
            V.v_xLN_elu(am) = d(4)
            V.v_K_elu(am) = d(3)
            am = am + 1
        Next

        Return Nothing
    End Function

    '-------------------------------------
    '-- Função para Interpolações
    'X -> Posição referência (cima ou baixo)
    'Y -> Resultado da posição Referência (cima ou baixo)
    'Xp -> Posição a ser interpolada
    'i -> Iteração final
    Function InterpLin(ByVal X, ByVal Y, ByVal Xp, ByVal i)

        '-- Cálculo de Interpolação linear
        Return (((Y(i) - Y(i - 1)) / (X(i) - X(i - 1))) * (Xp - X(i - 1)) + Y(i - 1))

    End Function

    '-- Verif_Seguranca
    'Função para Verificação da segurança em relação a resistência do Elemento por meio da
    'Normal de Cálculo
    Function Verif_Seguranca()

        ' Interpolates the envelope at the load angle teta_sd and compares each load moment with
        ' the matching resistant component. Envoltoria must run first. Returns "OK" or "FORA";
        ' Button1 tests for "OK".
        Dim VS As String                                                '---> Relação de Segurança

        '-- Encontrar Ângulo de Deformação que passa pela solicitação de cálculo

        If V.Msdy = 0 Then
            ' ig = 1 makes the interpolation use the first two envelope points.
            V.ig = 1
        Else
            If V.Msdx = 0 Then
                V.ig = V.div - 1
            Else
                V.ig = 0
                ' Stops at the first point whose teta is not below teta_sd. This assumes
                ' v_teta_elu grows with the index; the load then lies between ig - 1 and ig.
                Do While V.teta_sd > V.v_teta_elu(V.ig)
                    V.ig += 1
                Loop
            End If

        End If

        If V.v_teta_elu(V.ig) = V.teta_sd Then
            V.MaxMrdx = V.v_Mrdx_elu(V.ig)
            V.MaxMrdy = V.v_Mrdy_elu(V.ig)
        Else
            ' InterpLin draws a straight line through points i - 1 and i. For example, X = 10, 20
            ' and Y = 100, 80 at Xp = 15 give 90. It needs i ≥ 1 and distinct X values.
            V.MaxMrdx = InterpLin(V.v_teta_elu, V.v_Mrdx_elu, V.teta_sd, V.ig)
            V.MaxMrdy = InterpLin(V.v_teta_elu, V.v_Mrdy_elu, V.teta_sd, V.ig)
        End If

        ' Angle, depth and curvature are always interpolated, even when teta matches a stored
        ' point exactly.
        V.Maxalfa = InterpLin(V.v_teta_elu, V.v_alfa_elu, V.teta_sd, V.ig)
        V.MaxxLN = InterpLin(V.v_teta_elu, V.v_xLN_elu, V.teta_sd, V.ig)
        V.MaxK = InterpLin(V.v_teta_elu, V.v_K_elu, V.teta_sd, V.ig)

        '-- se Solicitação < Mrdmax em x e Mrdmax em y é a seção segura, caso contrário insegura
        VS = "FORA"
        If V.teta_sd = 0 Then                                       '<<-------- Analisando o eixo do x
            If Abs(V.Msdx) <= V.MaxMrdx Then
                VS = "OK"                                           ' OK: Ponto Interno
            End If
        ElseIf V.teta_sd = 90 Then                                  '<<-------- Analisando o eixo do y
            If Abs(V.Msdy) <= V.MaxMrdy Then
                VS = "OK"                                           ' OK: Ponto Interno
            End If
        Else
            ' Both components must be within capacity here, by size, as the section is symmetric; on
            ' the axes only the nonzero one is checked.
            If Abs(V.Msdx) <= V.MaxMrdx And Abs(V.Msdy) <= V.MaxMrdy Then     '<<-------- Analisando um ângulo qualquer
                VS = "OK"                                           ' OK: Ponto Interno
            End If
        End If

        Return VS
    End Function

    '-- Função para encontrar a curvatura e o ângulo da linha neutra cujos momentos resistentes
    'passam pela solicitação informada.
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

    '-- Função para Reagrupamento de dados para serem visualizados no Formulário
    Function DisplayDiag(ByVal Matriz, ByVal N)

        ' Prints rows 0 to N of a six-column matrix: curvature, moment, x curvature, x moment, y
        ' curvature, y moment. Curvatures are shown times 1000.
        RES.AppendText(String.Format("{0,-11}|{1,-11}|{2,-11}|{3,-11}|{4,-11}|{5,-11}|", "Kr", "Mrd", "Kx", "Mrdx", "Ky", "Mrdy") + vbCrLf)

        Dim i, j, f, g As Integer

        ' A nonzero moment in row 0 means the matrix was filled from the largest curvature down,
        ' as MK_teta is. It is then printed in reverse so curvatures appear in rising order.
        If Matriz(0, 1) <> 0 Then
            i = N
            j = 0
            g = -1
        Else
            i = 0
            j = N
            g = 1
        End If

        For f = i To j Step g
            RES.AppendText(String.Format("{0,-11:0.0000E+00}|{1,-11:#####0.00}|{2,-11:0.0000E+00}|{3,-11:#####0.00}|{4,-11:0.0000E+00}|{5,-11:#####0.00}|", 1000 * Matriz(f, 0), Matriz(f, 1), 1000 * Matriz(f, 2), Matriz(f, 3), 1000 * Matriz(f, 4), Matriz(f, 5)) + vbCrLf)
        Next
        Return Nothing

    End Function

    '-------------------------------------
    '-- Função para criação dos Diagramas de Interação
    '-- Nota: esforço em kN e momento em kN.m

    Function Diagramas()

        '-- Variáveis para cálculos
        Dim alfaS As Double                 'Ângulo da solicitação
        ' Builds three moment–curvature tables, each with divk + 1 rows. MK_alfa follows the fixed
        ' angle Maxalfa. MK_teta takes the x and y curvatures apart from the envelope ends.
        ' MK_sepa follows the load direction. Needs Verif_Seguranca's maxima and the load
        ' curvatures set in Button1.
        Dim i, contador1, contador2 As Integer                 'Contadores
        Dim dk As Double
        Dim Mr2(3) As Double
        Dim Mr3(3) As Double
        Dim MK_alfa(,) As Double
        Dim MK_teta(,) As Double
        Dim MK_sepa(,) As Double

        Dim Msdx As Double
        Dim Msdy As Double
        Dim Mr As Double
        Dim Kr As Double
        Dim Kx As Double
        Dim Ky As Double
        Dim Ka As Double

        ' A reference file loaded with F5 gives the rows, so its row count sets divk.
        If V.cont_KM >= 0 Then V.divk = V.KM.GetLength(1) - 1

        ReDim MK_alfa(V.divk, 5)                                '---> Criando matriz das curvaturas e esforços
        ReDim MK_teta(V.divk, 5)                                '---> Criando matriz das curvaturas e esforços
        ReDim MK_sepa(V.divk, 5)                                '---> Criando matriz das curvaturas e esforços

        '------------------------------------------------------
        '-- Ângulo da Solicitação de Cálculo
        If V.Msdx = 0 And V.Msdy <> 0 Then
            ' alfaS is in radians here, unlike teta_sd, which is in degrees.
            alfaS = PI / 2
        ElseIf V.Msdx = 0 And V.Msdy = 0 Then
            alfaS = 0
        Else
            alfaS = Atan(V.Msdy / V.Msdx)
        End If

        ' This is the fraction step: divk = 10 gives 0.1.
        dk = 1 / (V.divk)

        ReDim V.Array_Kr(200)
        ReDim V.Array_Mw(200)

        ' cont_KM ≥ 0 means a reference file was loaded with F5. Its curvatures then replace the
        ' generated ones.
        If V.cont_KM >= 0 Then
            For contador2 = 0 To V.KM.GetLength(1) - 1

                '-- Lista dos resultados, para mesmo angulo e Nsd
                V.Array_Kr(contador2) = V.KM(0, contador2) / 1000
                V.Array_Mw(contador2) = V.KM(1, contador2)

            Next
        Else

            '-- Criação pièce à pièce dos valores das curvaturas
            '-- a partir da curvatura máxima obtida pela envoltória
            For contador2 = 0 To V.divk Step 1
                ' Produces divk + 1 curvatures from 0 to MaxK. For example, divk = 10 and MaxK =
                ' 2E-4 give 0, 2E-5, ..., 2E-4.
                V.Array_Kr(contador2) = (contador2) * dk * V.MaxK
            Next

        End If

        ' After the For loop, contador2 is one past the last index, so this keeps exactly the
        ' filled entries (0 to 10 for divk = 10).
        ReDim Preserve V.Array_Kr(contador2 - 1)
        ReDim Preserve V.Array_Mw(contador2 - 1)

        '--- Curva M-N-1/r para o ângulo alfa da solicitação
        contador1 = 0
        ' MK_alfa has divk + 1 rows, so Array_Kr must not hold more entries than that.
        For Each Ka In V.Array_Kr
            Mr2 = MaxRes(V.Maxalfa, Ka)

            MK_alfa(contador1, 0) = Ka                                      '-- dk
            MK_alfa(contador1, 1) = Sqrt(Mr2(1) ^ 2 + Mr2(2) ^ 2)           '-- Mrd
            MK_alfa(contador1, 2) = (Cos((V.Maxalfa) * PI / 180) * Ka)      '-- dk * cos(alfa) -> eixo X
            MK_alfa(contador1, 3) = Mr2(1)                                  '-- Mrdx
            MK_alfa(contador1, 4) = (Sin((V.Maxalfa) * PI / 180) * Ka)      '-- dk * sin(alfa) -> eixo Y
            MK_alfa(contador1, 5) = Mr2(2)                                  '-- Mrdy

            contador1 = contador1 + 1
        Next

        RES.AppendText(vbCrLf + "RESULTADOS PARA UM MESMO ALFA" + vbCrLf + vbCrLf)
        DisplayDiag(MK_alfa, V.divk)

        '-- Kx e Ky desacoplados -> MK_teta
        contador1 = 0
        ' The matrix is filled from the full curvature down, so row 0 holds the largest values.
        ' DisplayDiag prints it reversed, and the chart maxima read row 0.
        For contador2 = V.divk To 0 Step -1

            '-- Momentos resistentes nos eixos x e y para a mesma fração da curvatura
            Mr2 = MaxRes(V.v_alfa_elu(0), (contador2) * dk * V.v_K_elu(0))
            ' Envelope index 0 is alfa = 0 (the x axis) and div - 1 is alfa = 90 (the y axis).
            Mr3 = MaxRes(V.v_alfa_elu(V.div - 1), (contador2) * dk * V.v_K_elu(V.div - 1))

            MK_teta(contador1, 0) = Sqrt(((contador2) * dk * V.v_K_elu(0)) ^ 2 + ((contador2) * dk * V.v_K_elu(V.div - 1)) ^ 2)             '-- dk
            MK_teta(contador1, 1) = Sqrt(Mr2(1) ^ 2 + Mr3(2) ^ 2)           '-- Mrd
            MK_teta(contador1, 2) = ((contador2) * dk * V.v_K_elu(0))      '-- dk -> eixo X
            MK_teta(contador1, 3) = Mr2(1)                                  '-- Mrdx
            MK_teta(contador1, 4) = ((contador2) * dk * V.v_K_elu(V.div - 1))      '-- dk -> eixo Y
            MK_teta(contador1, 5) = Mr3(2)                                  '-- Mrdy
            contador1 = contador1 + 1

        Next

        RES.AppendText(vbCrLf + "RESULTADOS DE Kx e Ky DESACOPLADOS" + vbCrLf + vbCrLf)
        DisplayDiag(MK_teta, V.divk)

        '-- Juntando dados para comparar com os das envoltórias ou com os estudos com o Pcalc
        '-- para encontrar as diferenças percentuais dos resultados
        For contador1 = 0 To V.Array_Kr.GetLength(0) - 1 Step 1

            If contador1 = 0 Then
                Msdx = 0
                Msdy = 0
                Kr = 0
                Mr = 0
                Kx = 0
                Ky = 0
                RES.AppendText("------------------>  0" + vbCrLf)
            Else
                ' With gama_f3 = 1.1, the reference moments are split along the load direction;
                ' otherwise fractions of the envelope maximum are used. Both branches then search
                ' for the matching curvature.
                If V.gama_f3 = 1.1 Then
                    RES.AppendText("------------------>  " + CStr(V.Array_Kr(contador1) * 1000) + vbCrLf)
                    Mr = V.Array_Mw(contador1)
                    Msdx = V.Array_Mw(contador1) * Cos(alfaS)
                    Msdy = V.Array_Mw(contador1) * Sin(alfaS)
                    Mr2 = K_f_MsxMsy(V.Nsd, Msdx, Msdy)
                    Kr = Mr2(0)
                    Kx = Mr2(1)
                    Ky = Mr2(2)
                Else
                    RES.AppendText("------------------>  " + CStr(contador1 * dk) + vbCrLf)
                    ' The last row takes the envelope values directly instead of searching.
                    If (contador1 <> V.Array_Kr.GetLength(0) - 1) Then
                        Msdx = contador1 * dk * V.MaxMrdx
                        Msdy = contador1 * dk * V.MaxMrdy
                        Mr = Sqrt(Msdx ^ 2 + Msdy ^ 2)
                        Mr2 = K_f_MsxMsy(V.Nsd, Msdx, Msdy)
                        Kr = Mr2(0)
                        Kx = Mr2(1)
                        Ky = Mr2(2)
                    Else
                        Msdx = V.MaxMrdx
                        Msdy = V.MaxMrdy
                        Kr = V.MaxK
                        Mr = Sqrt(Msdx ^ 2 + Msdy ^ 2)
                        Kx = V.MaxK * Cos(V.Maxalfa * PI / 180)
                        Ky = V.MaxK * Sin(V.Maxalfa * PI / 180)
                    End If
                End If
            End If

            MK_sepa(contador1, 0) = Kr
            MK_sepa(contador1, 1) = Mr
            MK_sepa(contador1, 2) = Kx
            MK_sepa(contador1, 3) = Msdx
            MK_sepa(contador1, 4) = Ky
            MK_sepa(contador1, 5) = Msdy

        Next

        RES.AppendText(vbCrLf + "RESULTADOS PARA UM MESMO TETA" + vbCrLf + vbCrLf)
        DisplayDiag(MK_sepa, V.divk)

        If V.cont_KM >= 0 Then
            RES.AppendText(vbCrLf + "VALIDAÇÃO DOS RESULTADOS" + vbCrLf + vbCrLf)
            RES.AppendText(String.Format(vbCrLf + "{0,-9}|{1,-9}|{2,-9}|{3,-9}|{4,-9}|{5,-9}|{6,-6}|{7,-6}|{8,-6}|", "KP", "MP", "Ka", "Ma", "Kt", "Mt", "Kt/KP", "Ma/MP", "kt/ka") + vbCrLf)
            ' Starts at 1 because row 0 holds zero curvature and moment, which would divide by
            ' zero in the percentage ratios.
            For i = 1 To V.divk
                V.C(0, i) = V.Array_Kr(i)           'kP
                V.C(1, i) = V.Array_Mw(i)           'Mp
                V.C(2, i) = MK_alfa(i, 0)           'ka
                V.C(3, i) = MK_alfa(i, 1)           'Ma
                V.C(4, i) = MK_sepa(i, 0)           'kt
                V.C(5, i) = MK_sepa(i, 1)           'Mt
                V.C(6, i) = 100 * (MK_sepa(i, 0) - V.Array_Kr(i)) / V.Array_Kr(i) 'Kt/KP
                V.C(7, i) = 100 * (MK_alfa(i, 1) - V.Array_Mw(i)) / V.Array_Mw(i) 'Ma/MP
                V.C(8, i) = 100 * (MK_sepa(i, 0) - MK_alfa(i, 0)) / MK_alfa(i, 0) 'kt/ka
                RES.AppendText(String.Format("{0,-9:0.000E+00}|{1,-9:####0.00}|{2,-9:0.000E+00}|{3,-9:####0.00}|{4,-9:0.000E+00}|{5,-9:####0.00}|{6,-6:#0.000}|{7,-6:#0.000}|{8,-6:#0.000}|", V.C(0, i), V.C(1, i), V.C(2, i), V.C(3, i), V.C(4, i), V.C(5, i), V.C(6, i), V.C(7, i), V.C(8, i)) + vbCrLf)
            Next
        End If

        '-- Colocando os títulos nos gráficos
        Chart1.Titles(0).Text = "Diagrama M x k para um mesmo 'teta' "
        Chart2.Titles(0).Text = "Diagrama M x k para um mesmo 'alfa' "
        Chart3.Titles(0).Text = "Diagrama M x k desacoplado"
        Chart4.Titles(0).Text = "Diagrama M x k comparativo entre alfa e teta"

        '-- Iniciando o menores valores dos eixos com zero
        Chart1.ChartAreas(0).AxisX.Minimum = 0
        Chart1.ChartAreas(0).AxisY.Minimum = 0
        Chart2.ChartAreas(0).AxisX.Minimum = 0
        Chart2.ChartAreas(0).AxisY.Minimum = 0
        Chart3.ChartAreas(0).AxisX.Minimum = 0
        Chart3.ChartAreas(0).AxisY.Minimum = 0
        Chart4.ChartAreas(0).AxisX.Minimum = 0
        Chart4.ChartAreas(0).AxisY.Minimum = 0

        '-- Definindo Os intervalos de valores para cada gráfico dos diagramas M x k
        Chart1.ChartAreas(0).AxisX.Interval = 0.05
        ' The interval is a tenth of the larger axis moment: 150 kN·m gives 15.
        Chart1.ChartAreas(0).AxisY.Interval = Round((2 * Max(V.v_Mrdx_elu(0), V.v_Mrdy_elu(V.div - 1)) / 20))
        Chart2.ChartAreas(0).AxisX.Interval = 0.05
        Chart2.ChartAreas(0).AxisY.Interval = Round((2 * Max(V.v_Mrdx_elu(0), V.v_Mrdy_elu(V.div - 1)) / 20))
        Chart3.ChartAreas(0).AxisX.Interval = 0.05
        Chart3.ChartAreas(0).AxisY.Interval = Round((2 * Max(V.v_Mrdx_elu(0), V.v_Mrdy_elu(V.div - 1)) / 20))
        Chart4.ChartAreas(0).AxisX.Interval = 0.05
        Chart4.ChartAreas(0).AxisY.Interval = Round((2 * Max(V.v_Mrdx_elu(0), V.v_Mrdy_elu(V.div - 1)) / 20))

        'Definindo os valores máximos de cada gráfico dos diagramas M x k
        Dim vmaxx, vmaxy As Double
        vmaxx = 1000 * MK_teta(0, 0)
        vmaxy = MK_teta(0, 1)
        Chart1.ChartAreas(0).AxisX.Maximum = vmaxx
        Chart1.ChartAreas(0).AxisY.Maximum = vmaxy
        Chart2.ChartAreas(0).AxisX.Maximum = vmaxx
        Chart2.ChartAreas(0).AxisY.Maximum = vmaxy
        Chart3.ChartAreas(0).AxisX.Maximum = vmaxx
        Chart3.ChartAreas(0).AxisY.Maximum = vmaxy
        Chart4.ChartAreas(0).AxisX.Maximum = 1000 * MK_sepa(V.divk, 0)     '<-- Este serve para caso haja o Nsd=0
        Chart4.ChartAreas(0).AxisY.Maximum = MK_sepa(V.divk, 1)    '<-- pois o MK tende ao valor do Kx para Nsd=0

        '-- Aqui vamos ter que dividir, e atribuir para as curvas, pois são os domínios o MK_alfa, MK_teta, MK_separado
        For i = 0 To 2 Step 1

            '-- Atribui valores a gráfico
            If i = 0 Then
                ' Points.AddXY appends, so Button1 empties every series before a run.
                For k = 0 To V.divk
                    Chart1.Series("Mrd_teta").Points.AddXY(1000 * MK_sepa(k, 0), MK_sepa(k, 1))
                    Chart2.Series("Mrd_alfa").Points.AddXY(1000 * MK_alfa(k, 0), MK_alfa(k, 1))
                Next
            End If

            If i = 1 Then
                For k = 0 To V.divk
                    Chart1.Series("Mrdx_teta").Points.AddXY(1000 * MK_sepa(k, 2), MK_sepa(k, 3))
                    Chart2.Series("Mrdx_alfa").Points.AddXY(1000 * MK_alfa(k, 2), MK_alfa(k, 3))
                    Chart3.Series("Mrdx_desa").Points.AddXY(1000 * MK_teta(k, 2), MK_teta(k, 3))

                Next
            End If

            If i = 2 Then
                For k = 0 To V.divk
                    Chart1.Series("Mrdy_teta").Points.AddXY(1000 * MK_sepa(k, 4), MK_sepa(k, 5))
                    Chart2.Series("Mrdy_alfa").Points.AddXY(1000 * MK_alfa(k, 4), MK_alfa(k, 5))
                    Chart3.Series("Mrdy_desa").Points.AddXY(1000 * MK_teta(k, 4), MK_teta(k, 5))

                Next
            End If
        Next

        '-- Plotando o ponto da solicitação juntamente com as curvaturas no gráfico MK
        Chart1.Series("Msdx").Points.AddXY(1000 * V.Kx_ponto, V.Msdx)
        Chart1.Series("Msdy").Points.AddXY(1000 * V.Ky_ponto, V.Msdy)
        Chart1.Series("Msdr").Points.AddXY(1000 * V.K_ponto, V.Msdr)

        Chart2.Series("Msdx").Points.AddXY(1000 * V.Kx_ponto, V.Msdx)
        Chart2.Series("Msdy").Points.AddXY(1000 * V.Ky_ponto, V.Msdy)
        Chart2.Series("Msdr").Points.AddXY(1000 * V.K_ponto, V.Msdr)

        Chart3.Series("Msdx").Points.AddXY(1000 * V.Kx_ponto, V.Msdx)
        Chart3.Series("Msdy").Points.AddXY(1000 * V.Ky_ponto, V.Msdy)

        '-- Plotando o ponto da solicitação juntamente com as curvaturas no gráfico MK
        Chart4.Series("Msdx").Points.AddXY(1000 * V.Kx_ponto, V.Msdx)
        Chart4.Series("Msdy").Points.AddXY(1000 * V.Ky_ponto, V.Msdy)
        Chart4.Series("Msdr").Points.AddXY(1000 * V.K_ponto, V.Msdr)


        For i = 0 To 2 Step 1

            '-- Atribui valores a gráfico
            If i = 0 Then
                For k = 0 To V.divk
                    Chart4.Series("Mrd_teta").Points.AddXY(1000 * MK_sepa(k, 0), MK_sepa(k, 1))
                    Chart4.Series("Mrd_alfa").Points.AddXY(1000 * MK_alfa(k, 0), MK_alfa(k, 1))
                Next
            End If

            If i = 1 Then
                For k = 0 To V.divk
                    Chart4.Series("Mrdx_teta").Points.AddXY(1000 * MK_sepa(k, 2), MK_sepa(k, 3))
                    Chart4.Series("Mrdx_alfa").Points.AddXY(1000 * MK_alfa(k, 2), MK_alfa(k, 3))

                Next
            End If

            If i = 2 Then
                For k = 0 To V.divk
                    Chart4.Series("Mrdy_teta").Points.AddXY(1000 * MK_sepa(k, 4), MK_sepa(k, 5))
                    Chart4.Series("Mrdy_alfa").Points.AddXY(1000 * MK_alfa(k, 4), MK_alfa(k, 5))

                Next
            End If
        Next

        Return Nothing
    End Function

    '-- Função para criar os gráfica da envoltória de ruptura da seção
    Function Plot_Envoltoria()

        Dim PontoAnda As Integer
        Dim Quadrante As Integer
        Dim w As Integer
        Dim MrdxMax, MrdyMax As Double

        '-- Definindo os títulos para os gráficos da envoltória e de comparação de angulos Alfa x Teta
        Chart5.Titles(0).Text = "Envoltória dos Momentos Resistentes"
        Chart6.Titles(0).Text = "Relação α – θ"

        '------------------------------------------------------------------------------------------
        '-- Achando os valores máximos para ambos os eixos para APLICAR os valores nos eixos x,y
        MrdxMax = 0
        MrdyMax = 0
        For w = 0 To V.div - 1
            If MrdxMax < V.v_Mrdx_elu(w) Then MrdxMax = V.v_Mrdx_elu(w)
        Next
        For w = 0 To V.v_Mrdy_elu.Length - 1
            If MrdyMax < V.v_Mrdy_elu(w) Then MrdyMax = V.v_Mrdy_elu(w)
        Next

        '-- Atribuições dos valores para eixos
        Chart5.ChartAreas(0).AxisX.Maximum = Math.Ceiling(MrdxMax / 20) * 25
        ' Limits are ±Ceiling(max/20)·25, at least 25% beyond the largest moment: 130 gives 7·25 =
        ' 175.
        Chart5.ChartAreas(0).AxisX.Minimum = -Math.Ceiling(MrdxMax / 20) * 25
        Chart5.ChartAreas(0).AxisY.Maximum = Math.Ceiling(MrdyMax / 20) * 25
        Chart5.ChartAreas(0).AxisY.Minimum = -Math.Ceiling(MrdyMax / 20) * 25

        Chart5.ChartAreas(0).AxisX.Interval = Round((2 * MrdxMax / 25), 0)
        Chart5.ChartAreas(0).AxisY.Interval = Round((2 * MrdyMax / 25), 0)

        '-- Um quadrante por vez
        For Quadrante = 0 To 3

            ' Series1 to Series4 hold one quadrant each, mirrored from the first-quadrant
            ' envelope. Series5 repeats every point in one transparent point series.
            For PontoAnda = 0 To V.div - 1 Step 1

                If Quadrante = 0 Then
                    Chart5.Series("Series1").Points.AddXY(V.v_Mrdx_elu(PontoAnda), V.v_Mrdy_elu(PontoAnda))
                    Chart5.Series("Series5").Points.AddXY(V.v_Mrdx_elu(PontoAnda), V.v_Mrdy_elu(PontoAnda))

                ElseIf Quadrante = 1 Then
                    Chart5.Series("Series2").Points.AddXY(V.v_Mrdx_elu(V.div - 1 - PontoAnda), -V.v_Mrdy_elu(V.div - 1 - PontoAnda))
                    Chart5.Series("Series5").Points.AddXY(V.v_Mrdx_elu(V.div - 1 - PontoAnda), -V.v_Mrdy_elu(V.div - 1 - PontoAnda))

                ElseIf Quadrante = 2 Then
                    Chart5.Series("Series3").Points.AddXY(-V.v_Mrdx_elu(PontoAnda), -V.v_Mrdy_elu(PontoAnda))
                    Chart5.Series("Series5").Points.AddXY(-V.v_Mrdx_elu(PontoAnda), -V.v_Mrdy_elu(PontoAnda))
                Else
                    Chart5.Series("Series4").Points.AddXY(-V.v_Mrdx_elu(V.div - 1 - PontoAnda), V.v_Mrdy_elu(V.div - 1 - PontoAnda))
                    Chart5.Series("Series5").Points.AddXY(-V.v_Mrdx_elu(V.div - 1 - PontoAnda), V.v_Mrdy_elu(V.div - 1 - PontoAnda))

                End If

            Next
        Next

        '-- Plotagem da solicitação no Gáfico Msdy X Msdx
        Chart5.Series("Series6").Points.AddXY(V.Msdx, V.Msdy)

        '------------------------------------------------------------------------------------------
        '-- Plotagem no Gráfico Alfa x Teta

        '-- Atribuições dos valores para eixos
        Chart6.ChartAreas(0).AxisX.Maximum = 90
        Chart6.ChartAreas(0).AxisX.Minimum = 0
        Chart6.ChartAreas(0).AxisY.Maximum = 90
        Chart6.ChartAreas(0).AxisY.Minimum = 0

        ' The tick interval equals the angle step, rounded: div = 10 gives 10.
        Chart6.ChartAreas(0).AxisX.Interval = Round((90 / (V.div - 1)), 0)
        Chart6.ChartAreas(0).AxisY.Interval = Round((90 / (V.div - 1)), 0)
        For PontoAnda = 0 To V.div - 1

            Chart6.Series("Alfa_Teta").Points.AddXY(V.v_alfa_elu(PontoAnda), V.v_teta_elu(PontoAnda))

        Next

        Return Nothing
    End Function


    '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@ BOTÕES DO FORMULÁRIO  @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
    '-------------------------------------
    '-- Botão Calcular
    '-- Chama as Subrotinas para Cálculos e Apresentações dos Resultados
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        '-- Limpando o campo de dados
        RES.Clear()

        '-- Comeca do primeiro Tab criado
        TabControl1.SelectTab(0)

        '-- Limpando os gráficos
        Chart1.Series("Mrd_teta").Points.Clear()
        ' Points.AddXY only appends, so every series is emptied before a new run.
        Chart1.Series("Mrdx_teta").Points.Clear()
        Chart1.Series("Mrdy_teta").Points.Clear()
        Chart1.Series("Msdx").Points.Clear()
        Chart1.Series("Msdy").Points.Clear()
        Chart1.Series("Msdr").Points.Clear()

        Chart2.Series("Mrd_alfa").Points.Clear()
        Chart2.Series("Mrdx_alfa").Points.Clear()
        Chart2.Series("Mrdy_alfa").Points.Clear()
        Chart2.Series("Msdx").Points.Clear()
        Chart2.Series("Msdy").Points.Clear()
        Chart2.Series("Msdr").Points.Clear()

        Chart3.Series("Mrd_desa").Points.Clear()
        Chart3.Series("Mrdx_desa").Points.Clear()
        Chart3.Series("Mrdy_desa").Points.Clear()
        Chart3.Series("Msdx").Points.Clear()
        Chart3.Series("Msdy").Points.Clear()
        Chart3.Series("Msdr").Points.Clear()

        Chart4.Series("Mrd_teta").Points.Clear()
        Chart4.Series("Mrdx_teta").Points.Clear()
        Chart4.Series("Mrdy_teta").Points.Clear()
        Chart4.Series("Mrd_alfa").Points.Clear()
        Chart4.Series("Mrdx_alfa").Points.Clear()
        Chart4.Series("Mrdy_alfa").Points.Clear()
        Chart4.Series("Msdx").Points.Clear()
        Chart4.Series("Msdy").Points.Clear()
        Chart4.Series("Msdr").Points.Clear()

        Chart5.Series("Series1").Points.Clear()
        Chart5.Series("Series2").Points.Clear()
        Chart5.Series("Series3").Points.Clear()
        Chart5.Series("Series4").Points.Clear()
        Chart5.Series("Series5").Points.Clear()
        Chart5.Series("Series6").Points.Clear()

        Chart6.Series("Alfa_Teta").Points.Clear()

        '-- Alocando valores das caixas de textos para as variáveis
        Dim curvaturas(3) As Double
        Dim Verif As String

        '-- Tratando a condição de o usuário não ter pré-inicializado o arquivo para entrada
        '-- dos dados iniciais.
        If TB_base.Text = "" Then
            ' With no base entered, the file is loaded into the fields and the run stops; a second
            ' click calculates.
            MsgBox("Será aberta uma janela para Carregamento do arquivo com os dados de entrada.")
            Carrega_Dados()

        Else

            '-- Atribuição de valores a variável Geométrica e seus cálculos
            V.base = Convert.ToDecimal(TB_base.Text)
            V.altura = Convert.ToDecimal(TB_altura.Text)
            V.cobrim = Convert.ToDecimal(TB_cobrimento.Text)
            V.nbarver = Convert.ToInt16(CB_barver.Text)
            V.nbarhor = Convert.ToInt16(CB_barhor.Text)

            '-- OBS.: Entra em milímetros e é resolvido [cm²]
            V.diametro = 0.1 * Convert.ToDecimal(TB_diametro.Text)
            ' Multiplying by 0.1 turns MPa into kN/cm², so 25 MPa becomes 2.5 kN/cm².
            V.fck = 0.1 * Convert.ToDecimal(CB_fck.Text)         '--- Preferencialmente obtida pela NBR6118 [kN/cm²]
            V.fyk = 0.1 * Convert.ToDecimal(TB_fyk.Text)         '--- Preferencialmente obtida pela NBR6118 [kN/cm²]
            ' The combo items use a comma decimal, so parsing follows the current culture. Only a
            ' value parsed to exactly 1.1 selects the 1.1 branches.
            V.gama_f3 = Convert.ToDouble(Cb_gamaf3.Text)      'Coeficientes Parciais Gamaf3

            '-- Leitura dos Esforços Solicitantes de Cálculo
            V.Nsd = Convert.ToDecimal(TB_Nsd.Text)
            V.Msdx = Convert.ToDecimal(TB_Msdx.Text)
            V.Msdy = Convert.ToDecimal(TB_Msdy.Text)
            V.div = Convert.ToInt32(Convert.ToDecimal(TB_div.Text))
            V.divk = Convert.ToInt32(Convert.ToDecimal(TB_divK.Text))

            ' With gama_f3 = 1.1, the entered Nsd is divided by 1.1 before any check.
            If V.gama_f3 = 1.1 Then V.Nsd = V.Nsd / 1.1

            '-- Resistências de cálculo com os coeficientes de ponderação
            V.fcd = V.fck / 1.4
            ' fck 25 MPa gives fcd = 1.786 kN/cm², and fyk 500 MPa gives fyd = 43.48 kN/cm².
            V.fyd = V.fyk / 1.15

            '-- Área de aço em cm²
            V.b2 = V.base / 2                                       'Distância à borda em x
            V.h2 = V.altura / 2                                     'Distância à borda em y
            ' For example, 16 mm gives 1.6 cm and 2.011 cm².
            V.Ab = 0.25 * PI * V.diametro ^ 2                        'Área da Barra de Aço em cm²
            ' Only perimeter bars are counted, with each corner counted once: 3 vertical and 4
            ' horizontal give 10. Geometria recomputes it the same way.
            V.nbar_tot = 2 * V.nbarver + 2 * V.nbarhor - 4              'Número Total de barras

            '-- Área de concreto (Ac)
            '-- Área de aço (Ay)
            '-- Áreas mínimas e máximas de segurança (As_max e As_min)
            V.Ay = V.nbar_tot * V.Ab
            V.Ac = V.altura * V.base
            ' For example, a 20 × 50 cm section with fck 25 and fyk 500 has Ac = 1000. The first
            ' term is 0.024 × 1.786 / 43.48 × 1000 = 0.99 and the second is 1.5, so As_min = 1.5
            ' cm² and As_max = 40 cm².
            V.As_min = Max((0.024 * V.fcd / V.fyd) * V.Ac, 0.0015 * V.Ac)
            V.As_max = 0.04 * V.Ac

            '--- Fatores de verificação da seção
            Dim buscar_erro As Double
            Dim Nc_max As Double
            Dim Nt_max As Double

            buscar_erro = 1
            ' Nc_max is the full-section compression capacity, with the concrete at gama_f3·fcd as
            ' EsfRes takes it but at most fcd, and Nt_max the steel-only tension capacity, which is
            ' negative. buscar_erro drops to 0 on any failed check, so every message still shows and
            ' the calculation is skipped.
            Nc_max = V.Ac * Min(V.gama_f3, 1) * V.fcd + V.Ay * V.fyd
            Nt_max = -V.Ay * V.fyd

            '-- Verificação para evitar momentos nulos
            ' Fisicamente não existe momento nulo em uma seção; sempre existe uma parcela
            ' gerada pelo peso próprio, por cargas acidentais, de vento ou outras combinações.
            ' Isto foi implementado apenas para evitar erro na definição do ângulo da solicitação
            ' e na discretização da matriz de dados.

            If V.Msdx = 0 And V.Msdy = 0 Then
                ' Equal values give teta_sd = 45.
                V.Msdx = 0.001
                V.Msdy = 0.001
            End If


            '-- Cálculo do Msd R da Solicitação
            V.Msdr = Sqrt(V.Msdx ^ 2 + V.Msdy ^ 2)

            '-- Verificação da capacidade da seção à força normal e das taxas de armadura

            If V.Nsd > Nc_max Then
                MsgBox("ERRO! Nsd maior do que a capacidade de resistência à compressão da seção." + vbCrLf + _
                        "Nrdc = " + Format(Nc_max, "0000.00") + "kN  " _
                        + "Nsd=" + Format(V.Nsd, "0000.00") + "kN", MsgBoxStyle.Exclamation, "ERRO!!!")
                buscar_erro = 0
            End If

            If V.Nsd < Nt_max Then
                MsgBox("ERRO! Nsd maior do que a capacidade de resistência à tração da seção." + vbCrLf + _
                        "Nrdc = " + Format(Nt_max, "0000.00") + "kN  " _
                        + "Nsd=" + Format(V.Nsd, "0000.00") + "kN", MsgBoxStyle.Exclamation, "ERRO!!!")
                buscar_erro = 0
            End If

            '-- Deve ser maior que o mínimo e menor que o máximo para ser armada a seção
            If V.Ay > V.As_max Then
                MsgBox("ERRO! Taxa de armadura excede o máximo permitido por norma." + vbCrLf + _
                       "As_max = " + Format(V.As_max, "000.000") + "cm2   " _
                       + "As=" + Format(V.Ay, "000.000") + "cm2", MsgBoxStyle.Exclamation, "ERRO!!!")
                buscar_erro = 0
            End If

            If V.Ay < V.As_min Then
                MsgBox("ERRO! Taxa de armadura inferior ao permitido por norma." + vbCrLf + _
                       "As_max = " + Format(V.As_min, "000.000") + "cm2   " _
                       + "As=" + Format(V.Ay, "000.000") + "cm2", MsgBoxStyle.Exclamation, "ERRO!!!")
                buscar_erro = 0
            End If


            '-- Inicio do Programa -> Rotina para solução do problema
            If buscar_erro = 1 Then

                ' Order matters here, because each step reads shared arrays filled by the one
                ' before it.
                Geometria()                                                 '---> Chamada da criação da malha discretizada da seção

                Envoltoria()                                                '---> Cálculo da envoltória (MaxRes + Ângulo + Linha Neutra + Curvatura)

                '-- Verificação de segurança onde Msd <= MrdMax (Área da Envoltória)
                Verif = Verif_Seguranca()
                If Verif = "OK" Then

                    RES.AppendText(vbCrLf + "OK! Ponto dentro da envoltória!" + vbCrLf)

                    '-- Encontrando a curvatura cujo momento resistente passa pela solicitação
                    curvaturas = K_f_MsxMsy(0, 0, 0)

                    V.K_ponto = curvaturas(0)
                    V.Kx_ponto = curvaturas(1)
                    V.Ky_ponto = curvaturas(2)
                    V.alfa_ponto = curvaturas(3)

                    RES.AppendText(vbCrLf + "Curvaturas para o ponto de solicitação na envoltória:" + vbCrLf)
                    ' All three lines are labelled K but print the total, x and y curvatures in
                    ' that order.
                    RES.AppendText("(1000x) K = " + String.Format("{0,-10:0.0000E+00}", V.K_ponto) + vbCrLf)
                    RES.AppendText("(1000x) K = " + String.Format("{0,-10:0.0000E+00}", V.Kx_ponto) + vbCrLf)
                    RES.AppendText("(1000x) K = " + String.Format("{0,-10:0.0000E+00}", V.Ky_ponto) + vbCrLf)

                    Diagramas()

                    Plot_Envoltoria()

                    TabControl1.SelectTab(1)
                Else

                    ' Outside the envelope only the envelope charts are drawn; Diagramas is not
                    ' called.
                    TabControl1.SelectTab(1)
                    Plot_Envoltoria()

                    MsgBox("ERRO! PONTO FORA DA ENVOLTÓRIA!" + vbCrLf + "Msd>Mrd", MsgBoxStyle.Exclamation, "ERRO!!!")
                End If
            End If
        End If
    End Sub

    '-------------------------------------
    '-- Função para Carregar o arquivo de dados de entrada
    '-- É interessante para fins de obtenção dos dados bem mais rápidos
    Public Function Carrega_Dados()

        ' The file holds one value per line in this order: base, altura, diametro, horizontal
        ' bars, vertical bars, cobrimento, fck, gama_f3, fyk, Nsd, Msdx, Msdy, div, divK.
        ' Horizontal bars come before vertical ones.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim sr As New System.IO.StreamReader(OpenFileDialog1.FileName)
            TB_base.Text = sr.ReadLine()
            TB_altura.Text = sr.ReadLine()
            TB_diametro.Text = sr.ReadLine()
            CB_barhor.Text = sr.ReadLine()
            CB_barver.Text = sr.ReadLine()
            TB_cobrimento.Text = sr.ReadLine()
            CB_fck.Text = sr.ReadLine()
            Cb_gamaf3.Text = sr.ReadLine()
            TB_fyk.Text = sr.ReadLine()
            TB_Nsd.Text = sr.ReadLine()
            TB_Msdx.Text = sr.ReadLine()
            TB_Msdy.Text = sr.ReadLine()
            TB_div.Text = sr.ReadLine()
            TB_divK.Text = sr.ReadLine()
            sr.Close()
        End If

        Return Nothing
    End Function

    '-------------------------------------
    '-- Carrega dados de Entrada de arquivo gerado a partir do Pcalc para validação dos valores dos esforços
    '-- O arquivo é texto delimitado com ponto e vírgula (curvatura; momento).
    Public Function Carrega_Pcalc()

        ' Reads "curvature;moment" lines into KM columns, parsing with the current culture.
        Dim split() As String
        Dim linha As String
        Dim sr As System.IO.StreamReader
        Dim contador2 As Integer

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            sr = New System.IO.StreamReader(OpenFileDialog1.FileName)

            ' Loaded data stays in V until another file is loaded; Button1 never resets cont_KM.
            V.cont_KM = 0
            ReDim V.KM(2, 100)
            Using sr
                While sr.Peek >= 0

                    linha = sr.ReadLine()
                    split = linha.Split(";")
                    ' KM grows when the file has more rows than it holds.
                    If V.cont_KM > V.KM.GetUpperBound(1) Then ReDim Preserve V.KM(2, V.cont_KM)
                    V.KM(0, V.cont_KM) = Convert.ToDouble(split(0)) / 100          'Arquivo em centímetros
                    V.KM(1, V.cont_KM) = Convert.ToDouble(split(1)) * 10           'Arquivo em decaNewton, passando para kN

                    V.cont_KM = V.cont_KM + 1
                End While
            End Using
            ' cont_KM ends as the index of the last row, so an empty file leaves it at -1 and
            ' Diagramas uses generated curvatures.
            V.cont_KM -= 1

            ' Trims KM to the rows read; Diagramas takes its length from GetLength(1).
            ReDim Preserve V.KM(2, V.cont_KM)

            For contador2 = 0 To V.KM.GetLength(1) - 1
                RES.AppendText(CStr(V.KM(0, contador2)) + " " + CStr(V.KM(1, contador2)) + vbCrLf)
            Next
        End If

        Return Nothing
    End Function

    '-------------------------------------
    '-- Tecla F5 no campo de resultados carrega os dados do Pcalc
    Private Sub RES_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RES.KeyDown

        ' This must be done before Calcular for the reference data to enter the diagrams.
        If e.KeyCode = Keys.F5 Then
            MsgBox("Será aberta uma janela para carregamento do arquivo de dados oriundos do Pcalc para Validação.")
            Carrega_Pcalc()
        End If


    End Sub

End Class
