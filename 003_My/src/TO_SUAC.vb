Public Class TO_SUAC

End Class
