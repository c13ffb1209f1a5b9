''' <summary>
''' Holds a date as separate year, month, day and hours, alongside JD.
''' </summary>
Public Class cCivilDate

    Dim JD As Double
    Dim Year As Short
    Dim Month As Short   ' Normal values, not array
    Dim Day As Short
    Dim Hrs As Single

End Class
