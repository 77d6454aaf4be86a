Namespace Global.Alac.Masters
    ''' <summary>The currency master as the voucher screens cache it.</summary>
    Public Class Currency

        ''' <summary>
        ''' Drops the cached currency lists, so the screens read the currencies as saved (after a
        ''' currency was created or changed).
        ''' </summary>
        Public Shared Sub UpdateCache()
            BELMEVEL.Cache.CacheManager.RemoveCachedTables("Currenc")
        End Sub
    End Class
End Namespace
