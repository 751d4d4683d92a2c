''' <summary>
''' Groups one scheduled event's fixed Integer and Short fields with a variable-length Data array of
''' Short values.
''' </summary>
Public Structure structSchedEvent
    Dim Runtime As Integer
    Dim Seconds As Integer
    Dim Wday As Short
    Dim Hrs As Short
    Dim Mins As Short
    Dim etype As Short
    Dim flag As Short
    Dim ttype As Short
    Dim daymask As Short
    Dim todevice As Short
    Dim toport As Short
    Dim nextix As Short
    Dim len As Short
    Dim Data() As Short
End Structure
