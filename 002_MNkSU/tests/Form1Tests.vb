' Part 002 through its window: each test makes Form1 as the program does, fills its fields or
' loads them from a data file, and clicks Calcular; FormDriver answers the message boxes and the
' file dialog.
Public Class Form1Tests

    ' The fields in the order that Carrega_Dados reads them from the data file.
    Private Shared ReadOnly Fields As String() = {"TB_base", "TB_altura", "TB_diametro", "CB_barhor", "CB_barver",
        "TB_cobrimento", "CB_fck", "Cb_gamaf3", "TB_fyk", "TB_Nsd", "TB_Msdx", "TB_Msdy", "TB_div", "TB_divK"}
    ''' <summary>
    ''' The inside load, index for index with Fields, written with decimal commas; index 4 is
    ''' CB_barver, and TB_div 5 and TB_divK 4 fix the point counts asserted below.
    ''' </summary>
    Private Shared ReadOnly Inside As String() = {"20", "45", "16", "3", "3", "1,5", "25", "0,85", "500", "100", "10", "35", "5", "4"}

    Private Shared ReadOnly Tables As String() = {
        "RESULTADOS PARA UM MESMO ALFA", "RESULTADOS DE Kx e Ky DESACOPLADOS", "RESULTADOS PARA UM MESMO TETA"}

    ''' <summary>
    ''' Searches nested controls, so fields on tab pages are found; throws when no control has the
    ''' name.
    ''' </summary>
    Private Shared Function Field(form As Form1, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ' Fills the fields with the inside load, with some of them changed by name, and clicks Calcular.
    Private Shared Function Calcular(form As Form1, ParamArray changes As String()) As List(Of String)
        ' Every field is rewritten on each call, so a second call on the same form starts from the
        ' same load whatever the first left behind.
        For i = 0 To Fields.Length - 1
            Field(form, Fields(i)).Text = Inside(i)
        Next
        ' Name and value pairs applied after the inside load, so a change overrides it; an odd
        ' count indexes past the end.
        For i = 0 To changes.Length - 1 Step 2
            Field(form, changes(i)).Text = changes(i + 1)
        Next
        Return FormDriver.Answering(Sub() form.Button1.PerformClick())
    End Function

    ''' <summary>
    ''' Joins "Name=count" for every series in chart order, so one string checks the names, their
    ''' order and each series' point count at once.
    ''' </summary>
    Private Shared Function Counts(chart As DataVisualization.Charting.Chart) As String
        Return String.Join(" ", chart.Series.Select(Function(series) series.Name & "=" & series.Points.Count))
    End Function

    ''' <summary>
    ''' Each call makes a new randomly named folder, so files written by different tests never share
    ''' a path.
    ''' </summary>
    Private Shared Function TempFile(ParamArray lines As String()) As String
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()))
        Dim path = IO.Path.Combine(folder.FullName, "dados.txt")
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    <Fact>
    Public Sub The_program_opens_its_window_with_every_tab_and_chart()
        FormDriver.Start(GetType(Form1).Assembly,
            Sub(window)
                Dim form = Assert.IsType(Of Form1)(window)
                Assert.Equal({"Textos", "Envoltória", "M-N-1/r Teta", "M-N-1/r Alfa", "M-N-1/r Desacoplados", "Comparativo Teta-Alfa", "α – θ"},
                             form.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(page) page.Text))
                Assert.Equal({"Series1", "Mrd_teta", "Mrd_alfa", "Mrd_desa", "Mrd_alfa", "Alfa_Teta"},
                             {form.Chart5, form.Chart1, form.Chart2, form.Chart3, form.Chart4, form.Chart6}.Select(Function(chart) chart.Series(0).Name))
                Assert.Equal("", form.TB_base.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Calcular_with_an_empty_base_loads_the_data_file_into_the_fields_and_calculates_nothing()
        FormDriver.Run(Of Form1)(
            Sub(form)
                Dim values = CType(Inside.Clone(), String())
                ' CB_barver becomes 4 instead of 3, so the field check shows the values came from
                ' the file and not from Inside.
                values(4) = "4"
                ' The file dialog opens with this name preset and FormDriver accepts it, so
                ' Carrega_Dados reads these lines.
                form.OpenFileDialog1.FileName = TempFile(values)
                Dim messages = FormDriver.Answering(Sub() form.Button1.PerformClick())

                Assert.Equal({"Será aberta uma janela para Carregamento do arquivo com os dados de entrada."}, messages)
                ' The fields receive the file's lines in the order of Fields.
                Assert.Equal(values, Fields.Select(Function(name) Field(form, name).Text))
                Assert.Equal("", form.RES.Text)
                Assert.Empty(form.Chart5.Series("Series1").Points)
            End Sub)
    End Sub

    <Fact>
    Public Sub Calcular_inside_the_envelope_writes_the_results_and_draws_every_chart_from_empty_series()
        FormDriver.Run(Of Form1)(
            Sub(form)
                ' The second run on the same form yields the same counts, showing each series is
                ' emptied before it is drawn again rather than added to.
                For Each run In {1, 2}
                    Dim messages = Calcular(form)
                    Dim text = form.RES.Text

                    ' A load inside the envelope raises no message box at all.
                    Assert.Empty(messages)
                    Assert.Contains("RESULTADOS DA ENVOLTÓRIA:", text)
                    Assert.Contains("OK! Ponto dentro da envoltória!", text)
                    Assert.Contains("Curvaturas para o ponto de solicitação na envoltória:", text)
                    Assert.Equal(3, text.Split({"(1000x) K = "}, StringSplitOptions.None).Length - 1)
                    ' Form1.V is shared, so the curvature of the point is read from it after the
                    ' run.
                    Assert.InRange(Form1.V.K_ponto, 0.000000001, Form1.V.MaxK)
                    For Each table In Tables
                        Assert.Contains(table, text)
                    Next
                    ' The calculation leaves the envelope tab, index 1, selected.
                    Assert.Equal(1, form.TabControl1.SelectedIndex)
                    Assert.Equal("Series1=5 Series2=5 Series3=5 Series4=5 Series5=20 Series6=1", Counts(form.Chart5))
                    Assert.Equal("Alfa_Teta=5", Counts(form.Chart6))
                    Assert.Equal("Mrd_teta=5 Mrdx_teta=5 Mrdy_teta=5 Msdx=1 Msdy=1 Msdr=1", Counts(form.Chart1))
                    Assert.Equal("Mrd_alfa=5 Mrdx_alfa=5 Mrdy_alfa=5 Msdx=1 Msdy=1 Msdr=1", Counts(form.Chart2))
                    ' The decoupled chart draws only the x and y components, so Mrd_desa and Msdr
                    ' stay empty.
                    Assert.Equal("Mrd_desa=0 Mrdx_desa=5 Mrdy_desa=5 Msdx=1 Msdy=1 Msdr=0", Counts(form.Chart3))
                    Assert.Equal("Mrd_alfa=5 Mrdx_alfa=5 Mrdy_alfa=5 Mrd_teta=5 Mrdx_teta=5 Mrdy_teta=5 Msdx=1 Msdy=1 Msdr=1", Counts(form.Chart4))
                Next
            End Sub)
    End Sub

    <Theory>
    <InlineData("10", "200")>
    <InlineData("-200", "-200")>
    Public Sub Calcular_outside_the_envelope_draws_the_envelope_and_says_so_without_diagrams(msdx As String, msdy As String)
        FormDriver.Run(Of Form1)(
            Sub(form)
                Dim messages = Calcular(form, "TB_Msdx", msdx, "TB_Msdy", msdy)

                ' Outside the envelope the single message box has two lines, and the envelope and
                ' alpha-theta charts are still drawn in full.
                Assert.Equal({"ERRO! PONTO FORA DA ENVOLTÓRIA!" & vbCrLf & "Msd>Mrd"}, messages)
                Assert.Equal("Series1=5 Series2=5 Series3=5 Series4=5 Series5=20 Series6=1", Counts(form.Chart5))
                Assert.Equal("Alfa_Teta=5", Counts(form.Chart6))
                ' The diagram charts stay empty, with the load points left out too.
                Assert.Equal("Mrd_teta=0 Mrdx_teta=0 Mrdy_teta=0 Msdx=0 Msdy=0 Msdr=0", Counts(form.Chart1))
                Assert.DoesNotContain(Tables(0), form.RES.Text)
            End Sub)
    End Sub

    <Theory>
    <InlineData("TB_Nsd", "2200", "ERRO! Nsd maior do que a capacidade de resistência à compressão da seção.")>
    <InlineData("TB_Nsd", "-1000", "ERRO! Nsd maior do que a capacidade de resistência à tração da seção.")>
    <InlineData("TB_diametro", "25", "ERRO! Taxa de armadura excede o máximo permitido por norma.")>
    <InlineData("TB_diametro", "4", "ERRO! Taxa de armadura inferior ao permitido por norma.")>
    Public Sub An_input_error_shows_its_message_and_nothing_is_calculated(name As String, value As String, message As String)
        FormDriver.Run(Of Form1)(
            Sub(form)
                Dim messages = Calcular(form, name, value)

                Assert.Single(messages)
                Assert.StartsWith(message, messages(0))
                Assert.Equal("", form.RES.Text)
                Assert.Empty(form.Chart5.Series("Series1").Points)
            End Sub)
    End Sub

    <Theory>
    <InlineData("4")>
    <InlineData("2")>
    <InlineData("10")>
    Public Sub F5_loads_the_Pcalc_file_and_the_next_Calcular_validates_against_each_of_its_rows(divK As String)
        FormDriver.Run(Of Form1)(
            Sub(form)
                Try
                    ' Five rows of two semicolon-separated columns, the format read on F5.
                    form.OpenFileDialog1.FileName = TempFile("0;0", "2,5;1,5", "5;3", "7,5;4,5", "10;6")
                    ' OnKeyDown is protected, so it is called through reflection on RES to press
                    ' F5 without real keyboard input.
                    Dim onKeyDown = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
                    Dim messages = FormDriver.Answering(Sub() onKeyDown.Invoke(form.RES, {New KeyEventArgs(Keys.F5)}))

                    Assert.Equal({"Será aberta uma janela para carregamento do arquivo de dados oriundos do Pcalc para Validação."}, messages)
                    ' Each row is shown transformed: "2,5;1,5" becomes "0,025 15", the first
                    ' column divided by 100 and the second multiplied by 10.
                    Assert.Equal("0 0|0,025 15|0,05 30|0,075 45|0,1 60|", form.RES.Text.Replace(vbLf, "|").Replace(vbCr, ""))

                    Calcular(form, "TB_divK", divK)
                    Dim validation = form.RES.Text.Split({"VALIDAÇÃO DOS RESULTADOS"}, StringSplitOptions.None)(1)
                    ' Lines holding "|" in the validation section, less one, are four for every
                    ' divK, so the rows compared don't follow the curvature divisions.
                    Assert.Equal(4, validation.Split(ControlChars.Lf).Count(Function(line) line.Contains("|")) - 1)
                    ' The 0,025 shown for the second row is stored as 0.000025, a thousandth of
                    ' it, in the shared Array_Kr.
                    Assert.Equal(0.000025, Form1.V.Array_Kr(1), 12)
                Finally
                    ' cont_KM lives on the shared V, so it is reset to -1 even on failure;
                    ' otherwise later Calcular runs in other tests would also validate against
                    ' this file.
                    Form1.V.cont_KM = -1
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Gamma_f3_of_1_10_divides_Nsd_and_takes_its_own_branch_in_the_diagrams()
        FormDriver.Run(Of Form1)(
            Sub(form)
                ' gamma f3 of 1,10 with an Nsd of 110 should leave 110 / 1.10 = 100 as the Nsd
                ' used.
                Calcular(form, "Cb_gamaf3", "1,10", "TB_Nsd", "110")

                Assert.Equal(100, Form1.V.Nsd, 9)
                ' The arrow line prints Array_Kr(1) in thousandths, and the fixed value 0,25 must
                ' not appear in its place.
                Assert.Contains("------------------>  " & CStr(Form1.V.Array_Kr(1) * 1000) & vbCrLf, form.RES.Text)
                Assert.DoesNotContain("------------------>  0,25" & vbCrLf, form.RES.Text)
                Assert.Contains(Tables(2), form.RES.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Negative_moments_get_the_verdict_and_curvatures_of_the_same_load_with_positive_moments()
        Dim curvatures As New List(Of Double())
        ' The same load three times: both moments positive, Msdx negative, then Msdy negative.
        For Each load In {({"10", "35"}), ({"-10", "35"}), ({"10", "-35"})}
            FormDriver.Run(Of Form1)(
                Sub(form)
                    Calcular(form, "TB_Msdx", load(0), "TB_Msdy", load(1))
                    Assert.Contains("OK! Ponto dentro da envoltória!", form.RES.Text)
                    ' The curvatures are read from the shared V before the next run overwrites
                    ' them.
                    curvatures.Add({Form1.V.K_ponto, Form1.V.Kx_ponto, Form1.V.Ky_ponto})
                End Sub)
        Next

        Assert.InRange(curvatures(0)(0), 0.000000001, Form1.V.MaxK)
        Assert.Equal(curvatures(0), curvatures(1))
        Assert.Equal(curvatures(0), curvatures(2))
    End Sub

    <Theory>
    <InlineData("0", "10", "35", 0.001, 10, 35)>
    <InlineData("100", "0", "0", 100, 0.001, 0.001)>
    <InlineData("-100", "10", "10", -100, 10, 10)>
    <InlineData("100", "35", "0", 100, 35, 0)>
    <InlineData("100", "0", "35", 100, 0, 35)>
    Public Sub Zero_loads_tension_and_loads_on_an_axis_reach_a_verdict_and_the_diagrams(nsd As String, msdx As String, msdy As String,
                                                                                      usedNsd As Double, usedMsdx As Double, usedMsdy As Double)
        FormDriver.Run(Of Form1)(
            Sub(form)
                Calcular(form, "TB_Nsd", nsd, "TB_Msdx", msdx, "TB_Msdy", msdy)

                Assert.Contains("OK! Ponto dentro da envoltória!", form.RES.Text)
                Assert.Contains(Tables(2), form.RES.Text)
                ' Compares the Nsd and moments V holds after the calculation with the expected
                ' values.
                Assert.Equal({usedNsd, usedMsdx, usedMsdy}, {Form1.V.Nsd, Form1.V.Msdx, Form1.V.Msdy})
            End Sub)
    End Sub

End Class
