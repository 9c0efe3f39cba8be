Namespace Schema
Partial Public Class DataSetApps
End Class
End Namespace
