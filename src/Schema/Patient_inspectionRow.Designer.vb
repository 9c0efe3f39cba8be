Option Strict Off
Option Explicit On

Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Patient_inspectionRow
        Inherits System.Data.DataRow

        Private m_Patient_inspectionTable As Patient_inspectionTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)

            Me.m_Patient_inspectionTable = CType(Me.Table, Patient_inspectionTable)
        End Sub

        Public Property Patient_inspection_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Patient_inspection_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_inspectionTable.Patient_inspection_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_inspectionTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Medicalrecord_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Medicalrecord_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_inspectionTable.Medicalrecord_idColumn) = value
            End Set
        End Property

        Public Property Inspection_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Inspection_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_inspectionTable.Inspection_idColumn) = value
            End Set
        End Property

        Public Property Inspection_date() As Date
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Inspection_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_inspectionTable.Inspection_dateColumn) = value
            End Set
        End Property

        Public Property Completion_flag() As Boolean
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Completion_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Patient_inspectionTable.Completion_flagColumn) = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.RemarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Patient_inspectionTable.RemarksColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_inspectionTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_inspectionTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_inspectionTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Patient_inspectionTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Patient_inspectionTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Patient_inspectionTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Patient_inspectionTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPatient_inspection_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Patient_inspection_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Patient_idColumn)
        End Function

        Public Function IsMedicalrecord_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Medicalrecord_idColumn)
        End Function

        Public Function IsInspection_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Inspection_idColumn)
        End Function

        Public Function IsInspection_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Inspection_dateColumn)
        End Function

        Public Function IsCompletion_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Completion_flagColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.RemarksColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Patient_inspectionTable.Data_stateColumn)
        End Function

        Public Sub SetPatient_inspection_idColumnNull()
            Me(Me.m_Patient_inspectionTable.Patient_inspection_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Patient_inspectionTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedicalrecord_idColumnNull()
            Me(Me.m_Patient_inspectionTable.Medicalrecord_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_idColumnNull()
            Me(Me.m_Patient_inspectionTable.Inspection_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_dateColumnNull()
            Me(Me.m_Patient_inspectionTable.Inspection_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCompletion_flagColumnNull()
            Me(Me.m_Patient_inspectionTable.Completion_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(Me.m_Patient_inspectionTable.RemarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Patient_inspectionTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Patient_inspectionTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Patient_inspectionTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Patient_inspectionTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Patient_inspectionTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Patient_inspectionTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
