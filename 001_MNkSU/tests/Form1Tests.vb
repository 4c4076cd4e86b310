' Part 001 through its window: each test makes Form1 as the program does, fills its fields and
' clicks its buttons; FormDriver answers the message boxes.
Public Class Form1Tests

    ''' <summary>
    ''' The three result-table headings a full calculation writes; the outside-envelope test checks
    ''' only that the first is missing.
    ''' </summary>
    Private Shared ReadOnly Tables As String() = {
        "RESULTADOS PARA UM MESMO ALFA", "RESULTADOS DE Kx e Ky DESACOPLADOS", "RESULTADOS PARA UM MESMO TETA"}

    ''' <summary>
    ''' Flattens the series of all three charts so one Assert.All covers every diagram.
    ''' </summary>
    Private Shared Function AllSeries(form As Form1) As IEnumerable(Of DataVisualization.Charting.Series)
        Return {form.Chart1, form.Chart2, form.Chart3}.SelectMany(Function(chart) chart.Series)
    End Function

    ''' <summary>
    ''' Fills fields by name and value in pairs, so an odd count of arguments indexes past the end;
    ''' Controls.Find searches nested controls, so fields on tab pages are found, and (0) throws
    ''' when no control has the name.
    ''' </summary>
    Private Shared Function Calcular(form As Form1, ParamArray fields As String()) As List(Of String)
        ' The counts asserted below, five "ang=" entries and six points per series, rest on this
        ' division count, which every call sets before the pairs so a pair can't change it.
        form.TB_div.Text = "5"
        For i = 0 To fields.Length - 1 Step 2
            form.Controls.Find(fields(i), True)(0).Text = fields(i + 1)
        Next
        ' Answering accepts every message box the click opens and returns their texts in the order
        ' they appeared.
        Return FormDriver.Answering(Sub() form.Button1.PerformClick())
    End Function

    <Fact>
    Public Sub The_program_opens_its_window_with_every_tab_and_chart()
        FormDriver.Start(GetType(Form1).Assembly,
            Sub(window)
                Dim form = Assert.IsType(Of Form1)(window)
                Assert.Equal({"Textos", "Teta", "Alfa", "Desacoplados"}, form.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(page) page.Text))
                Assert.Equal({"Mrd_teta", "Mrd_alfa", "Mrd_desa"}, {form.Chart1, form.Chart2, form.Chart3}.Select(Function(chart) chart.Series(0).Name))
                ' A fresh window starts with no results text.
                Assert.Equal("", form.RES.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Calcular_inside_the_envelope_writes_the_verdict_curvatures_tables_and_charts()
        FormDriver.Run(Of Form1)(
            Sub(form)
                ' No field is changed, so the load is the one Form1 starts with, divided into 5.
                Dim messages = Calcular(form)
                Dim text = form.RES.Text

                ' The first two messages are the end notices, then numbered ones; Count checks
                ' there are ten in all, so five follow "002".
                Assert.Equal({"Fim da Envoltória", "Fim da Verificação de Segurança =OK", "000", "001", "002"}, messages.Take(5))
                Assert.Equal(5 + 5, messages.Count)
                Assert.Contains("RESULTADOS DA ENVOLTÓRIA:", text)
                Assert.Equal(5, text.Split({"ang="}, StringSplitOptions.None).Length - 1)
                Assert.Contains("OK! Ponto dentro da envoltória!", text)
                ' Reads the number after "(1000x) K =" up to the line feed with the current
                ' culture; it is printed in thousandths, so the upper bound is 1000 times V.MaxK.
                Dim k = Convert.ToDouble(text.Split({"(1000x) K ="}, StringSplitOptions.None)(1).Split(ControlChars.Lf)(0))
                Assert.InRange(k, 0.000001, 1000 * Form1.V.MaxK)
                Assert.Contains("(1000x) Kx =", text)
                Assert.Contains("(1000x) Ky =", text)
                For Each table In Tables
                    Assert.Contains(table, text)
                Next
                Assert.All(AllSeries(form), Sub(series) Assert.Equal(6, series.Points.Count))
            End Sub)
    End Sub

    <Theory>
    <InlineData("1", "200")>
    <InlineData("-200", "-200")>
    Public Sub Calcular_outside_the_envelope_says_so_and_draws_no_diagram(msdx As String, msdy As String)
        FormDriver.Run(Of Form1)(
            Sub(form)
                Dim messages = Calcular(form, "TB_Msdx", msdx, "TB_Msdy", msdy)

                ' Only the two end notices appear here, none of the numbered messages of a load
                ' inside the envelope.
                Assert.Equal({"Fim da Envoltória", "Fim da Verificação de Segurança =FORA"}, messages)
                Assert.Contains("ERRO! PONTO FORA DA ENVOLTÓRIA!", form.RES.Text)
                ' The first table heading is absent, so no result tables were written after the
                ' verdict.
                Assert.DoesNotContain(Tables(0), form.RES.Text)
                Assert.All(AllSeries(form), Sub(series) Assert.Empty(series.Points))
            End Sub)
    End Sub

    <Theory>
    <InlineData("TB_Nsd", "2200", "ERRO! Nsd maior do que a capacidade de resistência à compressão da seção.")>
    <InlineData("TB_Nsd", "-1000", "ERRO! Nsd maior do que a capacidade de resistência à tração da seção.")>
    <InlineData("TB_diametro", "25", "ERRO! Taxa de armadura excede o máximo permitido por norma.")>
    <InlineData("TB_diametro", "4", "ERRO! Taxa de armadura inferior ao permitido por norma.")>
    Public Sub An_input_error_shows_its_message_and_nothing_is_calculated(field As String, value As String, message As String)
        FormDriver.Run(Of Form1)(
            Sub(form)
                Dim messages = Calcular(form, field, value)

                ' One message box and no results text: the input check stops the calculation
                ' before anything is written.
                Assert.Single(messages)
                ' StartsWith, since the message box text may go on past the expected sentence.
                Assert.StartsWith(message, messages(0))
                Assert.Equal("", form.RES.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Limpar_empties_the_results_and_every_series()
        FormDriver.Run(Of Form1)(
            Sub(form)
                Calcular(form)
                ' Button2 is clicked after a full calculation, so the empty series show it clears
                ' points that were drawn.
                form.Button2.PerformClick()

                Assert.Equal("", form.RES.Text)
                Assert.All(AllSeries(form), Sub(series) Assert.Empty(series.Points))
            End Sub)
    End Sub

    <Fact>
    Public Sub Negative_moments_get_the_verdict_and_curvatures_of_the_same_load_with_positive_moments()
        Dim results As New List(Of String)
        ' The same load three times: both moments positive, Msdx negative, then Msdy negative.
        For Each load In {({"35", "10"}), ({"-35", "10"}), ({"35", "-10"})}
            FormDriver.Run(Of Form1)(
                Sub(form)
                    Calcular(form, "TB_Msdx", load(0), "TB_Msdy", load(1))
                    Dim text = form.RES.Text
                    Assert.Contains("OK! Ponto dentro da envoltória!", text)
                    ' Keeps the text from the first curvature line up to the first table heading,
                    ' so the three runs compare the verdict's curvatures and nothing after.
                    results.Add(text.Substring(text.IndexOf("(1000x) K =")).Split({Tables(0)}, StringSplitOptions.None)(0))
                End Sub)
        Next

        Assert.Equal(results(0), results(1))
        Assert.Equal(results(0), results(2))
    End Sub

    <Theory>
    <InlineData("100", "35", "0")>
    <InlineData("100", "0", "35")>
    <InlineData("-100", "10", "10")>
    Public Sub Loads_on_an_axis_or_in_tension_reach_a_verdict_and_the_diagrams(nsd As String, msdx As String, msdy As String)
        FormDriver.Run(Of Form1)(
            Sub(form)
                ' Covers a moment on one axis only and a tensile Nsd of -100.
                Calcular(form, "TB_Nsd", nsd, "TB_Msdx", msdx, "TB_Msdy", msdy)

                Assert.Contains("OK! Ponto dentro da envoltória!", form.RES.Text)
                ' The third heading appears only when the diagrams are computed, so its presence
                ' shows the run went past the verdict.
                Assert.Contains(Tables(2), form.RES.Text)
            End Sub)
    End Sub

End Class
