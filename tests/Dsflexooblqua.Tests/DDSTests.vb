' The form as the start makes it: fields filled through their Text, GERAR ÁBACO pressed, the
' ábaco read from Chart1. Expected moments come from a hand calculation with the rectangular
' stress block: for 10 x 20 cm, 8 bars of 8 mm at 2 cm cover, fcd = 1.79 and fyd = 43.5 kN/cm²,
' Nsd = 100 kN gives x ≈ 9 cm and Mxrd ≈ 17 kN·m about x; about y (depth 10 cm) x ≈ 4.6 cm and
' Myrd ≈ 7.3 kN·m; with Nsd = 0 about x, x ≈ 4.5 cm and Mxrd ≈ 14 kN·m. Nsd = 400 kN needs pivot
' C (2‰ at 3/7 h, parabola-rectangle, compressed bars at fyd less 0.85·fcd): integrating over the
' depth gives x ≈ 24.9 cm and Mxrd 5.0 to 5.3 kN·m for Nrd within 0.5% of Nsd.
Imports System.Globalization
Imports System.Threading
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting

Public Class DDSTests
    Implements IDisposable

    Private ReadOnly form As New DDS()

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Press(Optional nsd As String = "100", Optional hx As String = "10", Optional hy As String = "20",
                           Optional stepDegrees As String = "30") As SeriesCollection
        form.Txt_Nsd.Text = nsd
        form.Txt_base.Text = hx
        form.Txt_altura.Text = hy
        form.CBox_varang.Text = stepDegrees
        form.Btn_calc.PerformClick()
        Return form.Chart1.Series
    End Function

    <Fact>
    Public Sub Start_opens_with_chart_and_default_values()
        Assert.Equal("DSS Oblíqua", form.Text)
        Assert.Equal("ÁBACO DE VERIFICAÇÃO", form.Chart1.Titles(0).Text)
        Assert.Equal("Mxr    kN.m", form.Chart1.ChartAreas(0).AxisX.Title)
        Assert.Equal({"10", "20", "8", "2", "25", "50", "1,15", "1,4", "3", "3", "100", "10", "10", "30"},
                     {form.Txt_base.Text, form.Txt_altura.Text, form.CBox_bitola.Text, form.CBox_cobrimento.Text,
                      form.CBox_concreto.Text, form.CBox_aco.Text, form.Txt_gama_s.Text, form.Txt_gama_c.Text,
                      form.CBox_nbarver.Text, form.CBox_nbarhor.Text, form.Txt_Nsd.Text, form.Txt_Mxd.Text,
                      form.Txt_Myd.Text, form.CBox_varang.Text})
        Assert.Contains("ɣs", LabelBeside(form.Txt_gama_s).Text)
        Assert.Contains("ɣc", LabelBeside(form.Txt_gama_c).Text)
    End Sub

    Private Function LabelBeside(box As Control) As Label
        Return form.Controls.OfType(Of Label)().Single(
            Function(l) l.Left < box.Left AndAlso Math.Abs(l.Top + l.Height / 2 - (box.Top + box.Height / 2)) < box.Height / 2)
    End Function

    <Fact>
    Public Sub Gerar_abaco_draws_the_mirrored_curve_and_the_design_point()
        Dim series As SeriesCollection = Press()
        Dim first As DataPointCollection = series("Series1").Points
        For k As Integer = 1 To 8
            Assert.Equal(4, series("Series" & k).Points.Count)
        Next
        Dim signs As Integer(,) = {{1, -1}, {-1, -1}, {-1, 1}}
        For q As Integer = 0 To 2
            For i As Integer = 0 To 3
                Dim p As DataPoint = series("Series" & (2 * q + 3)).Points(i)
                Assert.Equal(signs(q, 0) * first(i).XValue, p.XValue, 9)
                Assert.Equal(signs(q, 1) * first(i).YValues(0), p.YValues(0), 9)
            Next
        Next
        Assert.Equal(SeriesChartType.Line, series("Series1").ChartType)
        Assert.Equal(SeriesChartType.Point, series("Series2").ChartType)
        Assert.InRange(first(0).XValue, 15.5, 19.0)
        Assert.InRange(first(0).YValues(0), -0.1, 0.1)
        Assert.InRange(first(3).XValue, -0.1, 0.1)
        Assert.InRange(first(3).YValues(0), 6.3, 8.3)
        Dim design As DataPoint = series("Series9").Points(0)
        Assert.Equal({10.0, 10.0}, {design.XValue, design.YValues(0)})
    End Sub

    <Fact>
    Public Sub Nsd_zero_is_taken_as_pure_bending()
        Dim first As DataPointCollection = Press(nsd:="0")("Series1").Points
        Assert.InRange(first(0).XValue, 12.5, 15.5)
        Assert.True(first.All(Function(p) Not Double.IsNaN(p.XValue) AndAlso Not Double.IsNaN(p.YValues(0))))
    End Sub

    <Fact>
    Public Sub High_Nsd_takes_pivot_C_with_yielded_bars_net_of_concrete()
        Assert.InRange(Press(nsd:="400")("Series1").Points(0).XValue, 4.8, 5.4)
    End Sub

    <Fact>
    Public Sub Tension_gives_smaller_moments_than_compression()
        Dim compressed As Double = Press(nsd:="50")("Series1").Points(0).XValue
        Dim tensioned As Double = Press(nsd:="-50")("Series1").Points(0).XValue
        Assert.InRange(tensioned, 1.0, compressed - 2.0)
    End Sub

    <Fact>
    Public Sub Wider_than_tall_section_swaps_the_moments()
        Dim tall As DataPointCollection = Press()("Series1").Points
        Dim wide As DataPointCollection = Press(hx:="20", hy:="10")("Series1").Points
        Assert.InRange(wide(0).XValue - tall(3).YValues(0), -0.1, 0.1)
        Assert.InRange(wide(3).YValues(0) - tall(0).XValue, -0.1, 0.1)
    End Sub

    <Fact>
    Public Sub Step_that_does_not_divide_90_ends_at_84_degrees()
        Dim first As DataPointCollection = Press(stepDegrees:="7")("Series1").Points
        Assert.Equal(13, first.Count)
        Assert.True(first(12).XValue > 0.5)
    End Sub
End Class
