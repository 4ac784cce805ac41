''' <summary>
''' Shows one report on the monitor: miroren_prt sets CRViewer1.ReportSource, refreshes it and
''' shows this form modally.
''' </summary>
Public Class MIROREN_Rpt_View
End Class
