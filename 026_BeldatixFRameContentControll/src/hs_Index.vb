Partial Public Class hs_Index

End Class
