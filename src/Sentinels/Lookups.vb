Namespace Global.Sentinels

    ''' <summary>
    ''' The lookups that hide HTMLReport's text. Only the members HTMLReport calls are declared; the
    ''' hidden text is not decoded here, so each of them throws.
    ''' </summary>
    Friend Module Hidden
        ''' <summary>
        ''' Returned rather than thrown, so each member below can write Throw NotDecoded() and still
        ''' compile with no Return.
        ''' </summary>
        Friend Function NotDecoded() As NotSupportedException
            Return New NotSupportedException("The report's text is hidden and is not decoded.")
        End Function
    End Module

    Friend Class StringResources
        Friend Shared Function GetString(id As Integer) As String
            ' The exception is thrown here, so its stack trace starts at the calling member, not
            ' at NotDecoded.
            Throw NotDecoded()
        End Function
    End Class

    Friend Class ConstantLookup
        ''' <summary>
        ''' Throws for every id, with no cached value and no fallback.
        ''' </summary>
        Friend Shared Function GetValue(id As Integer) As Integer
            Throw NotDecoded()
        End Function
    End Class

    Friend Class SingletonHolder018
        ''' <summary>
        ''' Neither argument is read before the throw.
        ''' </summary>
        Friend Shared Function Invoke(template As String, flag As Boolean) As String
            Throw NotDecoded()
        End Function
    End Class

    Friend Class StaticHolder026
        Friend Shared Function Invoke() As Date
            Throw NotDecoded()
        End Function
    End Class

    Friend Class StaticHolder032
        Friend Shared Function Invoke() As String
            Throw NotDecoded()
        End Function
    End Class

    Friend Class SharedHolder119
        ''' <summary>
        ''' The draw is never read, so Nothing gets the same NotSupportedException as any Draw.
        ''' </summary>
        Friend Shared Function Run(draw As Global.Ixtazo.Draw) As Integer
            Throw NotDecoded()
        End Function
    End Class

    Friend Class Sentinel73
        Friend Shared Function Run(draw As Global.Ixtazo.Draw) As Integer
            Throw NotDecoded()
        End Function
    End Class

    Friend Class Slot049
        ''' <summary>
        ''' Like every member here, it only throws, so any HTMLReport path that reaches it fails
        ''' with this exception.
        ''' </summary>
        Friend Shared Function Run(draw As Global.Ixtazo.Draw) As Date
            Throw NotDecoded()
        End Function
    End Class
End Namespace
