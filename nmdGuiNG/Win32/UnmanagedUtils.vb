' Declares the kernel32 SetProcessWorkingSetSize entry point so managed code can ask Windows to
' change a process's working-set limits.
Option Strict On
Option Explicit On
Imports System.Runtime.InteropServices

Namespace Win32
	Public Class UnmanagedUtils
		
		<DllImport("kernel32.dll", EntryPoint:="SetProcessWorkingSetSize", CharSet:=CharSet.Auto, SetLastError:=True)> _
		Public Shared Function SetProcessWorkingSetSize(ByVal procHandle As IntPtr, ByVal min As Integer, ByVal max As Integer) As Boolean
		End Function
	End Class
End Namespace
