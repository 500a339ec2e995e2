' Stand-in for the VLEACH vadose zone leaching model (VleachForGUI.exe), which is outside code that
' is not on this machine. It reads XXXXXX.inp from its working folder in the layout that
' InputFile.WriteInp writes and computes, plainly: each cell's initial soil concentration from the
' distribution lines; a first-order loss to groundwater k = recharge / (cells x cell height x water
' content x retardation), retardation = 1 + bulk density x Koc x foc / water content; soil
' concentrations c x e^(-k t); and mass flux to groundwater k x (mass left) plus the recharge
' water's load. It writes GWIMP.DAT, SOILIMP.DAT, XXXXXX.out, XXXXXX.prm and XXXXXX.prf. A bad or
' missing input ends it with a message on standard error and no output files.
Module Model

    Class Polygon
        Public Title As String
        Public Area, CellHeight, Recharge, BulkDensity, Porosity, WaterContent, Foc As Double
        Public RechargeConc, UpperVapor, LowerVapor As Double
        Public Cells As Integer
        Public Plot As Boolean
        Public PlotTime As Double
        Public Initial() As Double
        Public K As Double
    End Class

    ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    Dim title As String
    Dim timeStep, simTime, outInterval, profInterval, koc, henry, solubility, airDiffusion As Double
    ReadOnly polygons As New List(Of Polygon)

    Function Main() As Integer
        Try
            ReadInput("XXXXXX.inp")
        Catch ex As Exception
            Console.Error.WriteLine("VLEACH: cannot read XXXXXX.inp: " & ex.Message)
            Return 1
        End Try
        WriteOutputs()
        Return 0
    End Function

    Function Field(ByVal line As String, ByVal start As Integer, ByVal width As Integer) As Double
        If line Is Nothing OrElse line.Length < start + 1 Then Throw New FormatException("short line: """ & line & """")
        Return Double.Parse(line.Substring(start, Math.Min(width, line.Length - start)).Trim(), Inv)
    End Function

    Sub ReadInput(ByVal file As String)
        Dim lines() As String = IO.File.ReadAllLines(file)
        Dim n As Integer = 0
        title = lines(0)
        Dim count As Integer = CInt(lines(1).Trim())
        ' The time step, Henry's constant, solubility and air diffusion coefficient are read and
        ' echoed but not used in any result, and neither are porosity or the vapor boundaries.
        ' This stub's closed-form first-order decay therefore differs from the VLEACH model, which
        ' steps its finite-difference solution by the time step and moves the chemical between
        ' cells by liquid advection and vapor diffusion.
        timeStep = Field(lines(2), 0, 10) : simTime = Field(lines(2), 10, 10)
        outInterval = Field(lines(2), 20, 10) : profInterval = Field(lines(2), 30, 10)
        koc = Field(lines(3), 0, 10) : henry = Field(lines(3), 10, 10)
        solubility = Field(lines(3), 20, 10) : airDiffusion = Field(lines(3), 30, 10)
        If simTime <= 0 OrElse outInterval <= 0 Then Throw New FormatException("SimTime and OutTimeInt must be above 0")
        n = 4
        For p As Integer = 1 To count
            Dim poly As New Polygon
            poly.Title = lines(n).Trim()
            Dim a As String = lines(n + 1), b As String = lines(n + 2), c As String = lines(n + 3)
            poly.Area = Field(a, 0, 10) : poly.CellHeight = Field(a, 10, 10) : poly.Recharge = Field(a, 20, 10)
            poly.BulkDensity = Field(a, 30, 10) : poly.Porosity = Field(a, 40, 10)
            poly.WaterContent = Field(a, 50, 10) : poly.Foc = Field(a, 60, 10)
            poly.RechargeConc = Field(b, 0, 10) : poly.UpperVapor = Field(b, 10, 10) : poly.LowerVapor = Field(b, 20, 10)
            poly.Cells = CInt(Field(c, 0, 5))
            poly.Plot = c.Length > 5 AndAlso UCase(c.Substring(5, 1)) = "Y"
            poly.PlotTime = Field(c, 6, 10)
            If poly.Cells < 1 OrElse poly.WaterContent <= 0 OrElse poly.CellHeight <= 0 Then
                Throw New FormatException("polygon " & poly.Title & ": cells, cell height and water content must be above 0")
            End If
            ReDim poly.Initial(poly.Cells - 1)
            n += 4
            Dim lower As Integer = 0
            Do Until lower = poly.Cells
                Dim upper As Integer = CInt(Field(lines(n), 0, 5))
                lower = CInt(Field(lines(n), 5, 5))
                Dim conc As Double = Field(lines(n), 10, 10)
                If upper < 1 OrElse lower > poly.Cells OrElse upper > lower Then Throw New FormatException("polygon " & poly.Title & ": bad cell range " & upper & "-" & lower)
                For i As Integer = upper To lower
                    poly.Initial(i - 1) = conc
                Next
                n += 1
            Loop
            Dim retardation As Double = 1 + poly.BulkDensity * koc * poly.Foc / poly.WaterContent
            poly.K = poly.Recharge / (poly.Cells * poly.CellHeight * poly.WaterContent * retardation)
            polygons.Add(poly)
        Next
    End Sub

    ' Soil concentration (ug/kg) of cell i at time t.
    Function Conc(ByVal p As Polygon, ByVal i As Integer, ByVal t As Double) As Double
        Return p.Initial(i) * Math.Exp(-p.K * t)
    End Function

    ' Mass flux to groundwater (g/yr) at time t: k x mass left in the soil, plus the recharge load.
    Function Flux(ByVal p As Polygon, ByVal t As Double) As Double
        Dim soilKg As Double = p.BulkDensity * 1000 * p.Area * p.CellHeight * 0.0283168
        Dim grams As Double = 0
        For i As Integer = 0 To p.Cells - 1
            grams += Conc(p, i, t) * soilKg * 0.000001
        Next
        Return p.K * grams + p.Recharge * p.Area * 28.3168 * p.RechargeConc / 1000
    End Function

    Function Times(ByVal interval As Double) As List(Of Double)
        Dim list As New List(Of Double)
        Dim steps As Integer = CInt(Math.Floor(simTime / interval + 0.000001))
        For s As Integer = 0 To steps
            list.Add(s * interval)
        Next
        Return list
    End Function

    Function Num(ByVal v As Double) As String
        Return v.ToString("0.000000E+00", Inv)
    End Function

    Function Tim(ByVal v As Double) As String
        Return v.ToString("0.000", Inv)
    End Function

    Sub WriteOutputs()
        Dim gw As New IO.StreamWriter("GWIMP.DAT")
        Dim soil As New IO.StreamWriter("SOILIMP.DAT")
        For Each p As Polygon In polygons
            If Not p.Plot Then Continue For
            For Each t As Double In Times(outInterval)
                gw.WriteLine(Tim(t) & " " & Num(Flux(p, t)))
            Next
            For i As Integer = 0 To p.Cells - 1
                soil.WriteLine(Num(Conc(p, i, p.PlotTime)) & " " & Tim((i + 0.5) * p.CellHeight))
            Next
        Next
        gw.Close()
        soil.Close()

        Dim prm As New IO.StreamWriter("XXXXXX.prm")
        WriteParameters(prm)
        prm.Close()

        Dim prf As New IO.StreamWriter("XXXXXX.prf")
        prf.WriteLine("VLEACH soil concentration profiles (ug/kg): " & title)
        For Each p As Polygon In polygons
            For Each t As Double In Times(If(profInterval > 0, profInterval, simTime))
                prf.WriteLine()
                prf.WriteLine("Polygon " & p.Title & "   Time = " & Tim(t) & " years")
                prf.WriteLine("  Cell   Depth (ft)   Concentration")
                For i As Integer = 0 To p.Cells - 1
                    prf.WriteLine(String.Format(Inv, "{0,6} {1,12} {2,15}", i + 1, Tim((i + 0.5) * p.CellHeight), Num(Conc(p, i, t))))
                Next
            Next
        Next
        prf.Close()

        Dim out As New IO.StreamWriter("XXXXXX.out")
        out.WriteLine("VLEACH model run report")
        out.WriteLine()
        WriteParameters(out)
        For Each p As Polygon In polygons
            out.WriteLine()
            out.WriteLine("Polygon " & p.Title & ": loss rate to groundwater k = " & Num(p.K) & " 1/yr")
            out.WriteLine("     Time (yr)   Mass flux to groundwater (g/yr)")
            For Each t As Double In Times(outInterval)
                out.WriteLine(String.Format(Inv, "{0,14} {1,20}", Tim(t), Num(Flux(p, t))))
            Next
        Next
        out.Close()
    End Sub

    Sub WriteParameters(ByVal w As IO.TextWriter)
        w.WriteLine("Title: " & title)
        w.WriteLine("Polygons: " & polygons.Count)
        w.WriteLine(String.Format(Inv, "Time step {0} yr, simulation time {1} yr, output interval {2} yr, profile interval {3} yr", timeStep, simTime, outInterval, profInterval))
        w.WriteLine(String.Format(Inv, "Koc {0} ml/g, Henry's constant {1}, solubility {2} mg/L, air diffusion {3} m2/day", koc, henry, solubility, airDiffusion))
        For Each p As Polygon In polygons
            w.WriteLine(String.Format(Inv, "Polygon {0}: area {1} ft2, {2} cells of {3} ft, recharge {4} ft/yr, bulk density {5} g/cm3, porosity {6}, water content {7}, foc {8}, recharge water {9} mg/L, vapor boundaries {10} / {11}, plot {12} at {13} yr", _
                p.Title, p.Area, p.Cells, p.CellHeight, p.Recharge, p.BulkDensity, p.Porosity, p.WaterContent, p.Foc, p.RechargeConc, p.UpperVapor, p.LowerVapor, If(p.Plot, "Y", "N"), p.PlotTime))
            w.Write("  Initial concentrations (ug/kg):")
            For i As Integer = 0 To p.Cells - 1
                w.Write(" " & p.Initial(i).ToString(Inv))
            Next
            w.WriteLine()
        Next
    End Sub

End Module
