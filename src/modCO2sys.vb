Imports System.Math

''' <summary>
''' The seawater carbonate system from two of TA, TCO2, pH, fCO2 and pCO2, at the sample's
''' conditions and at adjusted temperature and pressure, with the choices in varsCO2App
''' (WhichKs, WhoseKSO4, whichB, pHScale). Internally amounts are in mol/kg-SW, fCO2 in atm and
''' the constants on the chosen pH scale; the results come back in µmol/kgSW and µatm.
''' </summary>
Module modCO2sys
    ' ml bar-1 K-1 mol-1
    Private Const RGas As Double = 83.1451
    Private Const ln10 As Double = 2.302585092994046

    ' K0 (mol/kg-SW/atm) at input and adjusted conditions, set by CO2sys for the flux
    Public K0In As Double
    Public K0Out As Double

    ' Totals and constants at the conditions of the last SetConstants
    Private Sal, TB, TF, TS, TP, TSi As Double
    Private K0, K1, K2, KW, KB, KF, KS, KP1, KP2, KP3, KSi As Double
    Private FugFac, VPFac, FREEtoTOT, KCa, KAr, Ca As Double

    ''' <summary>
    ''' Fills indices 1 to 37 in DataC's order. A quantity that is not given is NaN; exactly two of
    ''' the five must be given, and not fCO2 with pCO2.
    ''' </summary>
    Public Function CO2sys(ByVal Salinity As Double, ByVal TempIn As Double, ByVal PresIn As Double, _
                           ByVal TotalP As Double, ByVal TotalSi As Double, ByVal TempOut As Double, ByVal PresOut As Double, _
                           ByVal TAin As Double, ByVal TCin As Double, ByVal pHin As Double, ByVal fCO2in As Double, ByVal pCO2in As Double) As Double()
        Dim r(37) As Double
        r(1) = Salinity : r(2) = TempIn : r(3) = PresIn : r(4) = TotalP : r(5) = TotalSi
        r(22) = TempOut : r(23) = PresOut

        ' Pure water (set 8) has no salt and no nutrients; GEOSECS set 6 no nutrients.
        Sal = If(WhichKs = 8, 0, Salinity)
        TP = If(WhichKs = 6 Or WhichKs = 8, 0, TotalP / 1000000.0)
        TSi = If(WhichKs = 6 Or WhichKs = 8, 0, TotalSi / 1000000.0)

        SetConstants(TempIn, PresIn)
        K0In = K0
        Dim TA As Double = TAin / 1000000.0, TC As Double = TCin / 1000000.0, pHx As Double = pHin
        Dim fCO2 As Double = If(Double.IsNaN(fCO2in), pCO2in * FugFac, fCO2in) / 1000000.0

        If Not Double.IsNaN(pHx) Then
            If Not Double.IsNaN(TA) Then
                TC = TCfromTApH(TA, pHx)
            ElseIf Double.IsNaN(TC) Then
                TC = fCO2 * K0 * (1 + K1 / H(pHx) + K1 * K2 / H(pHx) ^ 2)
            End If
        ElseIf Not Double.IsNaN(TA) And Not Double.IsNaN(TC) Then
            pHx = pHfromTATC(TA, TC)
        ElseIf Not Double.IsNaN(TA) Then
            ' TA with fCO2: the alkalinity of CO2 in equilibrium with fCO2 at each pH
            Dim TAx As Double = TA, fx As Double = fCO2
            pHx = SolvepH(Function(p) K0 * fx * K1 * (H(p) + 2 * K2) / H(p) ^ 2 + NonCarbAlk(p) - TAx)
            TC = TCfromTApH(TA, pHx)
        Else
            ' TCO2 with fCO2: the quadratic in H
            Dim RR As Double = K0 * fCO2 / TC
            pHx = -Log10(0.5 * (K1 * RR + Sqrt((K1 * RR) ^ 2 + 4 * (1 - RR) * K1 * K2 * RR)) / (1 - RR))
        End If
        If Double.IsNaN(TA) Then TA = CAlk(TC, pHx) + NonCarbAlk(pHx)
        r(6) = TA * 1000000.0 : r(7) = TC * 1000000.0
        FillResults(r, 8, TA, TC, pHx)

        ' Adjusted conditions: TA, TCO2 and the nutrients are kept.
        SetConstants(TempOut, PresOut)
        K0Out = K0
        FillResults(r, 24, TA, TC, pHfromTATC(TA, TC))
        Return r
    End Function

    ''' <summary>
    ''' Air-sea flux in mmol m-2 d-1, positive from sea to air, by WhoseFlux; wind speed in
    ''' WhichWSUnits, K0 in mol/kg/atm, pCO2 in µatm.
    ''' </summary>
    Public Function CO2Flux(ByVal TempC As Double, ByVal K0sw As Double, ByVal pCO2Water As Double, ByVal pCO2Air As Double, ByVal WindSpeed As Double) As Double
        Dim u As Double = If(WhichWSUnits = 2, WindSpeed * 0.514444, WindSpeed)
        Dim Sc As Double = 2073.1 - 125.62 * TempC + 3.6276 * TempC ^ 2 - 0.043219 * TempC ^ 3
        Dim k As Double
        Select Case WhoseFlux
            Case 2
                k = 0.0283 * u ^ 3 * (Sc / 660) ^ -0.5
            Case 3
                k = (0.222 * u ^ 2 + 0.333 * u) * (Sc / 600) ^ -0.5
            Case Else
                k = 0.31 * u ^ 2 * (Sc / 660) ^ -0.5
        End Select
        Return 0.24 * k * K0sw * (pCO2Water - pCO2Air)
    End Function

    ' pH and what follows from TA, TCO2 and pH, from index i (8 at input, 24 adjusted)
    Private Sub FillResults(ByVal r() As Double, ByVal i As Integer, ByVal TA As Double, ByVal TC As Double, ByVal pHx As Double)
        Dim Hx As Double = H(pHx), Denom As Double = Hx * Hx + K1 * Hx + K1 * K2
        Dim fCO2 As Double = TC * Hx * Hx / Denom / K0
        r(i) = pHx
        r(i + 1) = fCO2 * 1000000.0
        r(i + 2) = fCO2 / FugFac * 1000000.0
        r(i + 3) = TC * K1 * Hx / Denom * 1000000.0
        r(i + 4) = TC * K1 * K2 / Denom * 1000000.0
        r(i + 5) = TC * Hx * Hx / Denom * 1000000.0
        r(i + 6) = TB * KB / (KB + Hx) * 1000000.0
        r(i + 7) = KW / Hx * 1000000.0
        r(i + 8) = PAlk(Hx) * 1000000.0
        r(i + 9) = TSi * KSi / (KSi + Hx) * 1000000.0
        ' At adjusted conditions set 7's Revelle factor leaves out Peng's phosphate term (TP).
        r(i + 10) = Revelle(If(i = 24 And WhichKs = 7, TA + TP, TA), TC)
        r(i + 11) = r(i + 4) / 1000000.0 * Ca / KCa
        r(i + 12) = r(i + 4) / 1000000.0 * Ca / KAr
        r(i + 13) = r(i + 2) / VPFac
    End Sub

    Private Function H(ByVal pHx As Double) As Double
        Return 10 ^ -pHx
    End Function

    ' Phosphate alkalinity; Peng et al. (1987), set 7, count it from a zero level TP higher
    Private Function PAlk(ByVal Hx As Double) As Double
        Return TP * (KP1 * KP2 * Hx + 2 * KP1 * KP2 * KP3 - Hx ^ 3) / (Hx ^ 3 + KP1 * Hx * Hx + KP1 * KP2 * Hx + KP1 * KP2 * KP3) _
            + If(WhichKs = 7, TP, 0)
    End Function

    ' Carbonate alkalinity of TC at pH
    Private Function CAlk(ByVal TC As Double, ByVal pHx As Double) As Double
        Dim Hx As Double = H(pHx)
        Return TC * K1 * (Hx + 2 * K2) / (Hx * Hx + K1 * Hx + K1 * K2)
    End Function

    ' Alkalinity of everything but carbonate at pH; HSO4 and HF with H taken as on the total scale
    Private Function NonCarbAlk(ByVal pHx As Double) As Double
        Dim Hx As Double = H(pHx), Hfree As Double = Hx / FREEtoTOT
        Return TB * KB / (KB + Hx) + KW / Hx + PAlk(Hx) + TSi * KSi / (KSi + Hx) _
            - Hfree - TS / (1 + KS / Hfree) - TF / (1 + KF / Hfree)
    End Function

    Private Function TCfromTApH(ByVal TA As Double, ByVal pHx As Double) As Double
        Dim Hx As Double = H(pHx)
        Return (TA - NonCarbAlk(pHx)) * (Hx * Hx + K1 * Hx + K1 * K2) / (K1 * (Hx + 2 * K2))
    End Function

    Private Function pHfromTATC(ByVal TA As Double, ByVal TC As Double) As Double
        Return SolvepH(Function(p) CAlk(TC, p) + NonCarbAlk(p) - TA)
    End Function

    ' The pH where Excess, which rises with pH, is 0 (bisection)
    Private Function SolvepH(ByVal Excess As Func(Of Double, Double)) As Double
        Dim lo As Double = 0, hi As Double = 15
        Do While hi - lo > 0.000000000001
            Dim mid As Double = (lo + hi) / 2
            If Excess(mid) > 0 Then hi = mid Else lo = mid
        Loop
        Return (lo + hi) / 2
    End Function

    ' (dfCO2/dTCO2 at constant TA) / (fCO2/TCO2)
    Private Function Revelle(ByVal TA As Double, ByVal TC As Double) As Double
        Const dTC As Double = 0.00000001
        Dim fPlus As Double = FugacityAt(TA, TC + dTC), fMinus As Double = FugacityAt(TA, TC - dTC)
        Return (fPlus - fMinus) / (2 * dTC) / ((fPlus + fMinus) / 2 / TC)
    End Function

    Private Function FugacityAt(ByVal TA As Double, ByVal TC As Double) As Double
        Dim Hx As Double = H(pHfromTATC(TA, TC))
        Return TC * Hx * Hx / (Hx * Hx + K1 * Hx + K1 * K2) / K0
    End Function

    ''' <summary>
    ''' Totals and constants at TempC (°C) and Pdbar (dbar) for Sal, on the chosen pH scale.
    ''' </summary>
    Private Sub SetConstants(ByVal TempC As Double, ByVal Pdbar As Double)
        Dim TempK As Double = TempC + 273.15, RT As Double = RGas * TempK, logTempK As Double = Log(TempK)
        Dim Pbar As Double = Pdbar / 10, sqrSal As Double = Sqrt(Sal)
        Dim IonS As Double = 19.924 * Sal / (1000 - 1.005 * Sal), sqrIonS As Double = Sqrt(IonS)
        ' mol/kg-H2O to mol/kg-SW
        Dim ScaleFac As Double = 1 - 0.001005 * Sal
        Dim pK1, pK2, lnK As Double

        ' Total boron: GEOSECS (Culkin 1965), Uppström (1974) or Lee et al. (2010)
        Select Case WhichKs
            Case 8
                TB = 0
            Case 6, 7
                TB = 0.0004106 * Sal / 35
            Case Else
                TB = If(whichB = 2, 0.0004326, 0.0004157) * Sal / 35
        End Select
        ' Fluoride (Riley 1965) and sulfate (Morris & Riley 1966)
        TF = (0.000067 / 18.998) * (Sal / 1.80655)
        TS = (0.14 / 96.062) * (Sal / 1.80655)

        ' K0 and the fugacity factor (Weiss 1974), vapour pressure (Weiss & Price 1980)
        Dim TempK100 As Double = TempK / 100
        K0 = Exp(-60.2409 + 93.4517 / TempK100 + 23.3585 * Log(TempK100) + Sal * (0.023517 - 0.023656 * TempK100 + 0.0047036 * TempK100 ^ 2))
        If WhichKs = 6 Or WhichKs = 7 Then
            FugFac = 1
        Else
            Dim b As Double = -1636.75 + 12.0408 * TempK - 0.0327957 * TempK ^ 2 + 0.0000316528 * TempK ^ 3
            FugFac = Exp((b + 2 * (57.7 - 0.118 * TempK)) * 1.01325 / RT)
        End If
        VPFac = 1 - Exp(24.4543 - 67.4509 * (100 / TempK) - 4.8489 * Log(TempK / 100) - 0.000544 * Sal)

        ' KS, free scale: Dickson (1990) or Khoo et al. (1977)
        If WhoseKSO4 = 2 Then
            KS = 10 ^ -(647.59 / TempK - 6.3451 + 0.019085 * TempK - 0.5208 * sqrIonS) * ScaleFac
        Else
            KS = Exp(-4276.1 / TempK + 141.328 - 23.093 * logTempK + (-13856 / TempK + 324.57 - 47.986 * logTempK) * sqrIonS _
                     + (35474 / TempK - 771.54 + 114.723 * logTempK) * IonS - 2698 / TempK * sqrIonS * IonS + 1776 / TempK * IonS ^ 2) * ScaleFac
        End If
        ' KF, free scale (Dickson & Riley 1979)
        KF = Exp(1590.2 / TempK - 12.641 + 1.525 * sqrIonS) * ScaleFac
        Dim SWStoTOT As Double = (1 + TS / KS) / (1 + TS / KS + TF / KF)

        ' fH, the activity coefficient of H for the NBS scale (Takahashi et al. 1982; Peng et al. 1987)
        Dim fH As Double
        Select Case WhichKs
            Case 8
                fH = 1
            Case 7
                fH = 1.29 - 0.00204 * TempK + (0.00046 - 0.00000148 * TempK) * Sal ^ 2
            Case Else
                fH = 1.2948 - 0.002036 * TempK + (0.0004607 - 0.000001475 * TempK) * Sal ^ 2
        End Select

        ' From here on, all on the seawater scale until the pressure correction is done.
        ' KB: Dickson (1990) on the total scale, or GEOSECS (Li et al. 1969) on the NBS scale
        Select Case WhichKs
            Case 8
                KB = 0
            Case 6, 7
                KB = 10 ^ (-9.26 + 0.00886 * Sal + 0.01 * TempC) / fH
            Case Else
                lnK = (-8966.9 - 2890.53 * sqrSal - 77.942 * Sal + 1.728 * Sal ^ 1.5 - 0.0996 * Sal ^ 2) / TempK _
                      + 148.0248 + 137.1942 * sqrSal + 1.62142 * Sal + (-24.4344 - 25.085 * sqrSal - 0.2474 * Sal) * logTempK _
                      + 0.053105 * sqrSal * TempK
                KB = Exp(lnK) / SWStoTOT
        End Select

        ' KW: Millero (1995); Millero (1979) for sets 7 and 8; none for set 6
        Select Case WhichKs
            Case 6
                KW = 0
            Case 7
                KW = Exp(148.9802 - 13847.26 / TempK - 23.6521 * logTempK + (-79.2447 + 3298.72 / TempK + 12.0408 * logTempK) * sqrSal - 0.019813 * Sal)
            Case 8
                KW = Exp(148.9802 - 13847.26 / TempK - 23.6521 * logTempK)
            Case Else
                KW = Exp(148.9802 - 13847.26 / TempK - 23.6521 * logTempK + (-5.977 + 118.67 / TempK + 1.0495 * logTempK) * sqrSal - 0.01615 * Sal)
        End Select

        ' KP1-3 and KSi: Yao & Millero (1995); GEOSECS (Peng et al. 1987) for set 7
        Select Case WhichKs
            Case 6, 8
                KP1 = 0 : KP2 = 0 : KP3 = 0 : KSi = 0
            Case 7
                KP1 = 0.02
                KP2 = Exp(-9.039 - 1450 / TempK) / fH
                KP3 = Exp(4.466 - 7276 / TempK) / fH
                KSi = 0.0000000004 / fH
            Case Else
                KP1 = Exp(-4576.752 / TempK + 115.54 - 18.453 * logTempK + (-106.736 / TempK + 0.69171) * sqrSal + (-0.65643 / TempK - 0.01844) * Sal)
                KP2 = Exp(-8814.715 / TempK + 172.1033 - 27.927 * logTempK + (-160.34 / TempK + 1.3566) * sqrSal + (0.37335 / TempK - 0.05778) * Sal)
                KP3 = Exp(-3070.75 / TempK - 18.126 + (17.27039 / TempK + 2.81197) * sqrSal + (-44.99486 / TempK - 0.09984) * Sal)
                KSi = Exp(-8904.2 / TempK + 117.4 - 19.334 * logTempK + (-458.79 / TempK + 3.5913) * sqrIonS _
                          + (188.74 / TempK - 1.5998) * IonS + (-12.1652 / TempK + 0.07871) * IonS ^ 2) * ScaleFac
        End Select

        ' K1 and K2 of the chosen set
        Select Case WhichKs
            Case 1 ' Roy et al. (1993), total scale, mol/kg-H2O
                K1 = Exp(2.83655 - 2307.1266 / TempK - 1.5529413 * logTempK + (-0.20760841 - 4.0484 / TempK) * sqrSal + 0.08468345 * Sal - 0.00654208 * Sal ^ 1.5) * ScaleFac / SWStoTOT
                K2 = Exp(-9.226508 - 3351.6106 / TempK - 0.2005743 * logTempK + (-0.106901773 - 23.9722 / TempK) * sqrSal + 0.1130822 * Sal - 0.00846934 * Sal ^ 1.5) * ScaleFac / SWStoTOT
            Case 2 ' Goyet & Poisson (1989)
                pK1 = 812.27 / TempK + 3.356 - 0.00171 * Sal * logTempK + 0.000091 * Sal ^ 2
                pK2 = 1450.87 / TempK + 4.604 - 0.00385 * Sal * logTempK + 0.000182 * Sal ^ 2
                K1 = 10 ^ -pK1 : K2 = 10 ^ -pK2
            Case 3 ' Hansson (1973) refit by Dickson & Millero (1987)
                pK1 = 851.4 / TempK + 3.237 - 0.0106 * Sal + 0.000105 * Sal ^ 2
                pK2 = -3885.4 / TempK + 125.844 - 18.141 * logTempK - 0.0192 * Sal + 0.000132 * Sal ^ 2
                K1 = 10 ^ -pK1 : K2 = 10 ^ -pK2
            Case 4 ' Mehrbach et al. (1973) refit by Dickson & Millero (1987)
                pK1 = 3670.7 / TempK - 62.008 + 9.7944 * logTempK - 0.0118 * Sal + 0.000116 * Sal ^ 2
                pK2 = 1394.7 / TempK + 4.777 - 0.0184 * Sal + 0.000118 * Sal ^ 2
                K1 = 10 ^ -pK1 : K2 = 10 ^ -pK2
            Case 5 ' Hansson and Mehrbach refit by Dickson & Millero (1987)
                pK1 = 845 / TempK + 3.248 - 0.0098 * Sal + 0.000087 * Sal ^ 2
                pK2 = 1377.3 / TempK + 4.824 - 0.0185 * Sal + 0.000122 * Sal ^ 2
                K1 = 10 ^ -pK1 : K2 = 10 ^ -pK2
            Case 6, 7 ' GEOSECS (Mehrbach et al. 1973), NBS scale
                pK1 = -13.7201 + 0.031334 * TempK + 3235.76 / TempK + 0.000013 * Sal * TempK - 0.1032 * sqrSal
                pK2 = 5371.9645 + 1.671221 * TempK + 0.22913 * Sal + 18.3802 * Log10(Sal) - 128375.28 / TempK - 2194.3055 * Log10(TempK) _
                      - 0.00080944 * Sal * TempK - 5617.11 * Log10(Sal) / TempK + 2.136 * Sal / TempK
                K1 = 10 ^ -pK1 / fH : K2 = 10 ^ -pK2 / fH
            Case 8 ' Millero (1979), pure water
                K1 = Exp(290.9097 - 14554.21 / TempK - 45.0575 * logTempK)
                K2 = Exp(207.6548 - 11843.79 / TempK - 33.6485 * logTempK)
            Case 9 ' Cai & Wang (1998), NBS scale
                pK1 = 3404.71 / TempK + 0.032786 * TempK - 14.8435 - 0.071692 * (200.1 / TempK + 0.322) * sqrSal + 0.0021487 * Sal
                pK2 = 2902.39 / TempK + 0.02379 * TempK - 6.498 - 0.3191 * (-129.24 / TempK + 1.4381) * sqrSal + 0.0198 * Sal
                K1 = 10 ^ -pK1 / fH : K2 = 10 ^ -pK2 / fH
            Case 10 ' Lueker et al. (2000), total scale
                pK1 = 3633.86 / TempK - 61.2172 + 9.6777 * logTempK - 0.011555 * Sal + 0.0001152 * Sal ^ 2
                pK2 = 471.78 / TempK + 25.929 - 3.16967 * logTempK - 0.01781 * Sal + 0.0001122 * Sal ^ 2
                K1 = 10 ^ -pK1 / SWStoTOT : K2 = 10 ^ -pK2 / SWStoTOT
            Case 11 ' Mojica Prieto & Millero (2002)
                pK1 = -43.6977 - 0.0129037 * Sal + 0.0001364 * Sal ^ 2 + 2885.378 / TempK + 7.045159 * logTempK
                pK2 = -452.094 + 13.142162 * Sal - 0.0008101 * Sal ^ 2 + 21263.61 / TempK + 68.483143 * logTempK _
                      + (-581.4428 * Sal + 0.259601 * Sal ^ 2) / TempK - 1.967035 * Sal * logTempK
                K1 = 10 ^ -pK1 : K2 = 10 ^ -pK2
            Case 12 ' Millero et al. (2002)
                pK1 = 6.359 - 0.00664 * Sal - 0.01322 * TempC + 0.00004989 * TempC ^ 2
                pK2 = 9.867 - 0.01314 * Sal - 0.01904 * TempC + 0.00002448 * TempC ^ 2
                K1 = 10 ^ -pK1 : K2 = 10 ^ -pK2
            Case 13 ' Millero et al. (2006)
                pK1 = -126.34048 + 6320.813 / TempK + 19.568224 * logTempK _
                      + 13.4191 * sqrSal + 0.0331 * Sal - 0.0000533 * Sal ^ 2 + (-530.123 * sqrSal - 6.103 * Sal) / TempK - 2.0695 * sqrSal * logTempK
                pK2 = -90.18333 + 5143.692 / TempK + 14.613358 * logTempK _
                      + 21.0894 * sqrSal + 0.1248 * Sal - 0.0003687 * Sal ^ 2 + (-772.483 * sqrSal - 20.051 * Sal) / TempK - 3.3336 * sqrSal * logTempK
                K1 = 10 ^ -pK1 : K2 = 10 ^ -pK2
            Case Else ' 14, Millero (2010)
                pK1 = -126.34048 + 6320.813 / TempK + 19.568224 * logTempK _
                      + 13.4038 * sqrSal + 0.03206 * Sal - 0.00005242 * Sal ^ 2 + (-530.659 * sqrSal - 5.821 * Sal) / TempK - 2.0664 * sqrSal * logTempK
                pK2 = -90.18333 + 5143.692 / TempK + 14.613358 * logTempK _
                      + 21.3728 * sqrSal + 0.1218 * Sal - 0.0003688 * Sal ^ 2 + (-788.289 * sqrSal - 19.189 * Sal) / TempK - 3.374 * sqrSal * logTempK
                K1 = 10 ^ -pK1 : K2 = 10 ^ -pK2
        End Select

        ' Pressure effects (Millero 1995; Millero 1983 for pure water; Culberson & Pytkowicz 1968
        ' for GEOSECS)
        Dim T As Double = TempC, T2 As Double = TempC ^ 2
        Select Case WhichKs
            Case 6, 7
                K1 *= Exp((24.2 - 0.085 * T) * Pbar / RT)
                K2 *= Exp((16.4 - 0.04 * T) * Pbar / RT)
                KB *= Exp((27.5 - 0.095 * T) * Pbar / RT)
            Case 8
                K1 *= PressureFactor(-30.54 + 0.1849 * T - 0.0023366 * T2, -6.22 + 0.1368 * T - 0.001233 * T2, Pbar, RT)
                K2 *= PressureFactor(-29.81 + 0.115 * T - 0.001816 * T2, -5.74 + 0.093 * T - 0.001896 * T2, Pbar, RT)
            Case Else
                K1 *= PressureFactor(-25.5 + 0.1271 * T, -3.08 + 0.0877 * T, Pbar, RT)
                K2 *= PressureFactor(-15.82 - 0.0219 * T, 1.13 - 0.1475 * T, Pbar, RT)
                KB *= PressureFactor(-29.48 + 0.1622 * T - 0.002608 * T2, -2.84, Pbar, RT)
        End Select
        If WhichKs = 8 Then
            KW *= PressureFactor(-25.6 + 0.2324 * T - 0.0036246 * T2, -7.33 + 0.1368 * T - 0.001233 * T2, Pbar, RT)
        Else
            KW *= PressureFactor(-20.02 + 0.1119 * T - 0.001409 * T2, -5.13 + 0.0794 * T, Pbar, RT)
        End If
        KF *= PressureFactor(-9.78 - 0.009 * T - 0.000942 * T2, -3.91 + 0.054 * T, Pbar, RT)
        KS *= PressureFactor(-18.03 + 0.0466 * T + 0.000316 * T2, -4.53 + 0.09 * T, Pbar, RT)
        KP1 *= PressureFactor(-14.51 + 0.1211 * T - 0.000321 * T2, -2.67 + 0.0427 * T, Pbar, RT)
        KP2 *= PressureFactor(-23.12 + 0.1758 * T - 0.002647 * T2, -5.15 + 0.09 * T, Pbar, RT)
        KP3 *= PressureFactor(-26.57 + 0.202 * T - 0.003042 * T2, -4.08 + 0.0714 * T, Pbar, RT)
        KSi *= PressureFactor(-29.48 + 0.1622 * T - 0.002608 * T2, -2.84, Pbar, RT)

        ' The scale conversions at pressure, then every K onto the chosen pH scale (fH taken as
        ' independent of pressure)
        SWStoTOT = (1 + TS / KS) / (1 + TS / KS + TF / KF)
        FREEtoTOT = 1 + TS / KS
        Dim pHfactor As Double
        Select Case pHScale
            Case 1
                pHfactor = SWStoTOT
            Case 3
                pHfactor = SWStoTOT / FREEtoTOT
            Case 4
                pHfactor = fH
            Case Else
                pHfactor = 1
        End Select
        K1 *= pHfactor : K2 *= pHfactor : KW *= pHfactor : KB *= pHfactor
        KP1 *= pHfactor : KP2 *= pHfactor : KP3 *= pHfactor : KSi *= pHfactor

        ' Calcium and the solubility products of calcite and aragonite: Mucci (1983) with
        ' Millero (1995) for pressure; for GEOSECS Ingle et al. (1973), Berner (1976) and
        ' Culberson & Pytkowicz (1968)
        If WhichKs = 6 Or WhichKs = 7 Then
            Ca = 0.01026 * Sal / 35
            KCa = 0.0000001 * (-34.452 - 39.866 * Sal ^ (1 / 3) + 110.21 * Log10(Sal) - 0.0000075752 * TempK ^ 2)
            KAr = 1.45 * KCa * Exp((33.3 - 0.22 * T) * Pbar / RT)
            KCa *= Exp((36 - 0.2 * T) * Pbar / RT)
        Else
            Ca = 0.02128 / 40.087 * (Sal / 1.80655)
            KCa = 10 ^ (-171.9065 - 0.077993 * TempK + 2839.319 / TempK + 71.595 * Log10(TempK) _
                        + (-0.77712 + 0.0028426 * TempK + 178.34 / TempK) * sqrSal - 0.07711 * Sal + 0.0041249 * Sal ^ 1.5)
            KAr = 10 ^ (-171.945 - 0.077993 * TempK + 2903.293 / TempK + 71.595 * Log10(TempK) _
                        + (-0.068393 + 0.0017276 * TempK + 88.135 / TempK) * sqrSal - 0.10018 * Sal + 0.0059415 * Sal ^ 1.5)
            KCa *= PressureFactor(-48.76 + 0.5304 * T, -11.76 + 0.3692 * T, Pbar, RT)
            KAr *= PressureFactor(-48.76 + 0.5304 * T + 2.8, -11.76 + 0.3692 * T, Pbar, RT)
        End If
    End Sub

    ' exp((-deltaV + 0.5 Kappa P) P / RT), Kappa given in units of 0.001
    Private Function PressureFactor(ByVal deltaV As Double, ByVal Kappa As Double, ByVal Pbar As Double, ByVal RT As Double) As Double
        Return Exp((-deltaV + 0.5 * Kappa / 1000 * Pbar) * Pbar / RT)
    End Function
End Module
