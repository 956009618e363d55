''' <summary>
''' Shown by cmdApply_Click while the dirty registers are written; t_Interval closes it when the
''' last one is done.
''' </summary>
Public Class fWait
End Class
