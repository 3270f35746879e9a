Public Enum EnDirection
    Request = 6
    Response = 7
End Enum

Namespace DB
    Public Enum MeasureItemStatus
        IsTooLow = -1
        IsOk = 0
        IsTooHigh = 1
    End Enum
End Namespace
