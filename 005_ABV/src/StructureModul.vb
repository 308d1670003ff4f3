''' <summary>
''' Data holders. ZoneInfo pairs a zone ID and area with its AxisVM reinforcement record.
''' UnitInformation keeps a multiplier, a unit label and a decimal count for each quantity.
''' </summary>
Public Class ZoneInfo
    Public Property ID As Integer
    Public Property A_s As Double
    Public ActualReinf As AxisVM.RActualReinforcement
End Class

Friend Class UnitInformation
  Public ReinfAreaMultiplier, RebarDiaMultiplier, RebarDistanceMultiplier, GeoDistanceMultiplier, PropThicknessMultiplier, PropVolumeMultiplier, PropMassMultiplier As Double
    Public ReinfAreaUnit, RebarDiaUnit, RebarDistanceUnit, GeoDistanceUnit, PropThicknessUnit, PropVolumeUnit, PropMassUnit As String


    Public ReinfAreaDec, RebarDiaDec, RebarDistanceDec, GeoDistanceDec, PropThicknessDec, PropVolumeDec, PropMassDec As Integer
    ''' <summary>
    ''' Defaults are multiplier 1, millimetre labels (m3 and kg for volume and mass) and zero
    ''' decimals, so values stay unscaled until changed.
    ''' </summary>
    Public Sub New()
        ReinfAreaMultiplier = 1
        RebarDiaMultiplier = 1
        RebarDistanceMultiplier = 1
        GeoDistanceMultiplier = 1
        PropThicknessMultiplier = 1
        PropVolumeMultiplier = 1
        PropMassMultiplier = 1
        ReinfAreaUnit = "mm2^/m"
        RebarDiaUnit = "mm"
        RebarDistanceUnit = "mm"
        GeoDistanceUnit = "mm"
        PropThicknessUnit = "mm"
        PropVolumeUnit = "m3"
        PropMassUnit = "kg"
        ReinfAreaDec = 0
        RebarDiaDec = 0
        RebarDistanceDec = 0
        GeoDistanceDec = 0
        PropThicknessDec = 0
        PropVolumeDec = 0
        PropMassDec = 0
    End Sub
End Class
