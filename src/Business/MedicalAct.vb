' Groups one Division_work_sum with a list of Division_work items as a serializable value.
' Serializing it also requires both of those types to be serializable.
Imports System.Collections.Generic

Namespace Business

    <Serializable()>
    Public Class MedicalAct

        Private m_Division_work_sum As Division_work_sum
        Private m_Division_work_list As List(Of Division_work)

#Region "Public Property"

        Public ReadOnly Property Sum As Division_work_sum
            Get
                Return m_Division_work_sum
            End Get
        End Property
        Public ReadOnly Property List As List(Of Division_work)
            Get
                ' This returns the same list reference the constructor received, and the list is
                ' not copied. Adding or removing items, either through this property or through
                ' the caller's original list, changes what every holder of this MedicalAct sees.
                Return m_Division_work_list
            End Get
        End Property

#End Region

#Region "Constractor"

        Public Sub New(ByVal sum As Division_work_sum, ByVal list As List(Of Division_work))
            Me.m_Division_work_sum = sum
            Me.m_Division_work_list = list
        End Sub

#End Region

    End Class
End Namespace
