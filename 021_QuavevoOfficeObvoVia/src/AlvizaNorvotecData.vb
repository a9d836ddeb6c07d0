Namespace Global.Quavevo.Privanor.DiakoniePrivanor.WohnheimNorvotec
    ''' <summary>
    ''' The typed data set jhWebAdmin holds. Its schema (.xsd) is not in the repo and nothing reads a table,
    ''' so it is a plain DataSet.
    ''' </summary>
    Public Class AlvizaNorvotecData
        Inherits System.Data.DataSet
    End Class
End Namespace
