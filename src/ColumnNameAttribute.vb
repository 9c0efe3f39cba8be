''' <summary>
''' Names the table and database column a typed row's property stands for, with its label.
''' </summary>
<AttributeUsage(AttributeTargets.Property)> Public Class ColumnNameAttribute : Inherits Attribute
    Private m_TableName As String
    Private m_ColumnName As String
    Private m_Caption As String

    Public ReadOnly Property TableName() As String
        Get
            Return m_TableName
        End Get
    End Property

    Public ReadOnly Property ColumnName() As String
        Get
            Return m_ColumnName
        End Get
    End Property

    Public ReadOnly Property Caption() As String
        Get
            Return m_Caption
        End Get
    End Property

    Public Sub New(ByVal tableName As String, ByVal columnName As String, ByVal caption As String)
        m_TableName = tableName
        m_ColumnName = columnName
        m_Caption = caption
    End Sub
End Class
