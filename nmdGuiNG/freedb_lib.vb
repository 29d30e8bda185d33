Namespace Global.freedb_lib
    ''' <summary>
    ''' Returns md.cddb_discid(tot_trks) as eight zero-padded lowercase hex digits, for use in disc
    ''' lookups.
    ''' </summary>
    Public Module myFreedbSupport
        Public Function cddb_discid_hexstring(ByVal md As MDaccess.TMD, ByVal tot_trks As Integer) As String
            Return md.cddb_discid(tot_trks).ToString("x8")
        End Function
    End Module
End Namespace
