Partial Public Class hs_Entry

End Class
