Option Strict Off
Option Explicit On


Namespace Schema
Partial Public Class ModelsListXml
End Class
Namespace ModelsListXmlTableAdapters
End Namespace
End Namespace
