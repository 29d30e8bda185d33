Imports freedb_lib.mComponent
Imports ClassLibraryMDevents
Imports ClassLibraryMDevents.MDaccess
Imports ClassLibraryMDevents.myTools
Imports ClassLibraryMDevents.classDeviceReorder
Imports System.Threading
Imports System.Windows.Forms

Namespace winNMD
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form
    Implements MainFormMessageInterface


#Region " Erstellen eines Objekts für das Steuerelement OpenFileDialogOMG "

#End Region

#Region " Erstellen eines Objekts für das Steuerelement MenuItem18 "

#End Region


#Region " Erstellen eines Objekts für das Steuerelement MenuItemTr1 "

#End Region

#Region " Erstellen eines Objekts für das Steuerelement MenuItemTr3 "

#End Region

#Region " Erstellen eines Objekts für das Steuerelement MenuItemTr4 "

#End Region

#Region " Erstellen eines Objekts für das Steuerelement MenuItemTr2 "

#End Region


End Class
End Namespace
