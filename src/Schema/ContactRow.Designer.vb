Option Explicit On

Imports System
Imports System.Data
Imports System.Diagnostics

Namespace Schema
    
    <System.Diagnostics.DebuggerStepThrough()>
    Public Class ContactRow
        Inherits DataRow
        
        Private m_ContactTable As ContactTable
        
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_ContactTable = CType(Me.Table,ContactTable)
        End Sub
        
        Public Property Contact_id() As Integer
            Get
                Return CType(Me(Me.m_ContactTable.Contact_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ContactTable.Contact_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_ContactTable.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ContactTable.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Contact_date() As Date
            Get
                Return CType(Me(Me.m_ContactTable.Contact_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ContactTable.Contact_dateColumn) = value
            End Set
        End Property
        
        Public Property Contact_time() As String
            Get
                Return CType(Me(Me.m_ContactTable.Contact_timeColumn),String)
            End Get
            Set
                Me(Me.m_ContactTable.Contact_timeColumn) = value
            End Set
        End Property
        
        Public Property Contact_category_kbn() As FENDAZA.Common.Enums.ContactCategory
            Get
                Return CType(CType(Me(Me.m_ContactTable.Contact_category_kbnColumn),Integer),FENDAZA.Common.Enums.ContactCategory)
            End Get
            Set
                Me(Me.m_ContactTable.Contact_category_kbnColumn) = value
            End Set
        End Property
        
        Public Property Treatment_id() As Integer
            Get
                Return CType(Me(Me.m_ContactTable.Treatment_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ContactTable.Treatment_idColumn) = value
            End Set
        End Property
        
        Public Property Advertise_id() As Integer
            Get
                Return CType(Me(Me.m_ContactTable.Advertise_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ContactTable.Advertise_idColumn) = value
            End Set
        End Property
        
        Public Property Contact_media_kbn() As FENDAZA.Common.Enums.ContactMedia
            Get
                Return CType(CType(Me(Me.m_ContactTable.Contact_media_kbnColumn),Integer),FENDAZA.Common.Enums.ContactMedia)
            End Get
            Set
                Me(Me.m_ContactTable.Contact_media_kbnColumn) = value
            End Set
        End Property
        
        Public Property Content() As String
            Get
                Return CType(Me(Me.m_ContactTable.ContentColumn),String)
            End Get
            Set
                Me(Me.m_ContactTable.ContentColumn) = value
            End Set
        End Property
        
        Public Property Content_text() As String
            Get
                Return CType(Me(Me.m_ContactTable.Content_textColumn),String)
            End Get
            Set
                Me(Me.m_ContactTable.Content_textColumn) = value
            End Set
        End Property
        
        Public Property Age() As Integer
            Get
                Return CType(Me(Me.m_ContactTable.AgeColumn),Integer)
            End Get
            Set
                Me(Me.m_ContactTable.AgeColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_ContactTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ContactTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_ContactTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ContactTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_ContactTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ContactTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_ContactTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_ContactTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_ContactTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_ContactTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_ContactTable.Data_stateColumn),Integer),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_ContactTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsContact_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Contact_idColumn)
        End Function
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Patient_idColumn)
        End Function
        
        Public Function IsContact_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Contact_dateColumn)
        End Function
        
        Public Function IsContact_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Contact_timeColumn)
        End Function
        
        Public Function IsContact_category_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Contact_category_kbnColumn)
        End Function
        
        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Treatment_idColumn)
        End Function
        
        Public Function IsAdvertise_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Advertise_idColumn)
        End Function
        
        Public Function IsContact_media_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Contact_media_kbnColumn)
        End Function
        
        Public Function IsContentColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.ContentColumn)
        End Function
        
        Public Function IsContent_textColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Content_textColumn)
        End Function
        
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.AgeColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_ContactTable.Data_stateColumn)
        End Function
        
        Public Sub SetContact_idColumnNull()
            Me(Me.m_ContactTable.Contact_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_ContactTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContact_dateColumnNull()
            Me(Me.m_ContactTable.Contact_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContact_timeColumnNull()
            Me(Me.m_ContactTable.Contact_timeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContact_category_kbnColumnNull()
            Me(Me.m_ContactTable.Contact_category_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTreatment_idColumnNull()
            Me(Me.m_ContactTable.Treatment_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAdvertise_idColumnNull()
            Me(Me.m_ContactTable.Advertise_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContact_media_kbnColumnNull()
            Me(Me.m_ContactTable.Contact_media_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContentColumnNull()
            Me(Me.m_ContactTable.ContentColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContent_textColumnNull()
            Me(Me.m_ContactTable.Content_textColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAgeColumnNull()
            Me(Me.m_ContactTable.AgeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_ContactTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_ContactTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_ContactTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_ContactTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_ContactTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_ContactTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
