''' <summary>
''' Per-bank cheque print offsets (Chq_LRTB row). The forms declare it but set no member, so it
''' holds none; BL.clsChq_LRTB reads the offsets as a DataTable.
''' </summary>
Public Class clsChq_LRTB
End Class
