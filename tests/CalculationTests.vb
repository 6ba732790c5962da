Imports System.IO
Imports CO2calc

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Checks the CO2sys calculation against reference cases read from a CSV beside the test assembly,
''' and the CO2Flux calculation against fixed values. Cases yields one label per data row.
''' MatchesReferenceCase finds that label's row, copies its choice columns into the shared fields of
''' varsCO2App, runs CO2sys and compares each result with a tolerance suited to its kind. Both tests
''' write shared varsCO2App state, so the assembly attribute turns off parallel test runs.
''' </summary>
Public Class CalculationTests
    ''' <summary>
    ''' These are in the order CO2sys returns them: input values start at index 8 and output values
    ''' at 24, so pH_in is r(8) and xCO2_out is r(37). CSV columns carry these names with _in or
    ''' _out.
    ''' </summary>
    Private Shared ReadOnly Names As String() = {"pH", "fCO2", "pCO2", "HCO3", "CO3", "CO2", "BAlk", "OH", "PAlk", "SiAlk", "Revelle", "OmegaCa", "OmegaAr", "xCO2"}

    Private Shared ReadOnly Lines As String() = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "carbonate-cases.csv"))

    Public Shared Iterator Function Cases() As IEnumerable(Of Object())
        For Each line In Lines.Skip(1)
            Yield New Object() {line.Split(","c)(0)}
        Next
    End Function

    ' Each reference case: every result at input and adjusted conditions, and K0 for the flux.
    <Theory, MemberData(NameOf(Cases))>
    Public Sub MatchesReferenceCase(label As String)
        Dim head = Lines(0).Split(","c).ToList()
        ' The trailing comma makes the label match the whole first field, so a label that is a
        ' prefix of another cannot pick the wrong row.
        Dim row = Lines.First(Function(l) l.StartsWith(label & ",")).Split(","c)
        Dim v = Function(name As String) As Double
                    Dim s = row(head.IndexOf(name))
                    ' An empty cell gives NaN. Invariant culture makes a decimal point read the
                    ' same on any system.
                    Return If(s = "", Double.NaN, Double.Parse(s, Globalization.CultureInfo.InvariantCulture))
                End Function
        varsCO2App.WhichKs = v("WhichKs") : varsCO2App.WhoseKSO4 = v("WhoseKSO4") : varsCO2App.whichB = v("whichB") : varsCO2App.pHScale = v("pHScale")
        Dim r = modCO2sys.CO2sys(v("S"), v("Tin"), v("Pin"), v("TP"), v("TSi"), v("Tout"), v("Pout"), v("TA"), v("TCO2"), v("pH"), v("fCO2"), v("pCO2"))
        Dim bad As New List(Of String)
        Dim check = Sub(name As String, got As Double)
                        Dim want = v(name)
                        Dim ok As Boolean
                        If name.StartsWith("pH") Then
                            ' pH is held to an absolute 0.0002.
                            ok = Math.Abs(got - want) <= 0.0002
                        ElseIf name.StartsWith("Revelle") Then
                            ' Revelle is held to 0.2 % of the wanted value.
                            ok = Math.Abs(got - want) <= 0.002 * Math.Abs(want)
                        Else
                            ' Everything else is held to 0.01 % of the wanted value; for example,
                            ' want 2000 allows 0.2. The 1e-12 term lets a wanted zero pass.
                            ok = Math.Abs(got - want) <= 0.0001 * Math.Abs(want) + 0.000000000001
                        End If
                        If Not ok Then bad.Add(String.Format("{0}: {1} want {2}", name, got, want))
                    End Sub
        check("TA_in", r(6)) : check("TCO2_in", r(7))
        For i = 0 To 13
            check(Names(i) & "_in", r(8 + i))
            check(Names(i) & "_out", r(24 + i))
        Next
        check("K0_in", modCO2sys.K0In) : check("K0_out", modCO2sys.K0Out)
        Assert.True(bad.Count = 0, label & ": " & String.Join("; ", bad))
    End Sub

    ' The flux of case a-K1K2-4 at adjusted conditions (10 °C, K0 and pCO2 of the reference) against
    ' 400 µatm in the air, by each choice, and in knots
    <Theory>
    <InlineData(1, 1, -47.354793758676514)>
    <InlineData(2, 1, -43.230343979695014)>
    <InlineData(3, 1, -37.18405321360476)>
    <InlineData(2, 2, -5.885766249779036)>
    Public Sub FluxFollowsTheChosenParameterisationAndUnit(whoseFlux As Short, units As Short, expected As Double)
        varsCO2App.WhoseFlux = whoseFlux
        varsCO2App.WhichWSUnits = units
        ' The last argument sets the precision: the result must agree to 9 decimal places.
        Assert.Equal(expected, modCO2sys.CO2Flux(10, 0.04387929398, 209.6587742, 400, 10), 9)
    End Sub
End Class
