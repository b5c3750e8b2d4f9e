''' <summary>
''' Adjustment entry screen; the opening menu locks ComboBoxReceiptSample to one receipt type.
''' </summary>
Public Class Airline_AdjustmentEntry

End Class
