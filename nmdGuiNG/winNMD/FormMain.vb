Option Explicit On 
Option Strict On
Imports ClassLibraryMDevents.MDstatic
Imports ClassLibraryMDevents.ioMDdrives
Imports CDDBNET ' freedb.org DLL

Namespace winNMD
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

End Class
End Namespace
