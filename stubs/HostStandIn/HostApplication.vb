''' <summary>
''' Stand-in of the host program's automation object: what GetObject("", "PCDLRN.Application")
''' makes on this machine, where there is no COM, while the stand-in's window is up.
''' </summary>
<ProgId("PCDLRN.Application")>
Public Class HostApplication
    Implements PCDLRN.Application
End Class
