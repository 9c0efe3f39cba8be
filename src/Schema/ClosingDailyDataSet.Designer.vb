Option Strict Off
Option Explicit On

Namespace Schema
Partial Public Class ClosingDailyDataSet
    Inherits System.Data.DataSet
End Class
Namespace ClosingDailyDataSetTableAdapters
End Namespace
End Namespace
