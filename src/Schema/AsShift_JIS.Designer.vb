Option Strict Off
Option Explicit On

Namespace Schema
Partial Public Class AsShift_JIS
End Class
Namespace AsShift_JISTableAdapters
End Namespace
End Namespace
