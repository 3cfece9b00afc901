' Description of a report (store, antennas, tag, technician, problem): SaveReportIntoFile writes these
' texts at the end of the report file. OK and Cancel close it through their DialogResult.
Public Class FormReportDescription

End Class
