Option Explicit On

Imports System
Imports System.Data
Imports System.Diagnostics

Namespace Schema
    
    <System.Diagnostics.DebuggerStepThrough()>
    Public Class Contact_templateRow
        Inherits DataRow
        
        Private m_Contact_templateTable As Contact_templateTable
        
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_Contact_templateTable = CType(Me.Table,Contact_templateTable)
        End Sub
        
        Public Property Contact_template_id() As Integer
            Get
                Return CType(Me(Me.m_Contact_templateTable.Contact_template_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Contact_template_idColumn) = value
            End Set
        End Property
        
        Public Property Contact_template_name() As String
            Get
                Return CType(Me(Me.m_Contact_templateTable.Contact_template_nameColumn),String)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Contact_template_nameColumn) = value
            End Set
        End Property
        
        Public Property Contact_category_kbn() As FENDAZA.Common.Enums.ContactCategory
            Get
                Return CType(CType(Me(Me.m_Contact_templateTable.Contact_category_kbnColumn),Integer),FENDAZA.Common.Enums.ContactCategory)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Contact_category_kbnColumn) = value
            End Set
        End Property
        
        Public Property Content() As String
            Get
                Return CType(Me(Me.m_Contact_templateTable.ContentColumn),String)
            End Get
            Set
                Me(Me.m_Contact_templateTable.ContentColumn) = value
            End Set
        End Property
        
        Public Property Content_text() As String
            Get
                Return CType(Me(Me.m_Contact_templateTable.Content_textColumn),String)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Content_textColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Contact_templateTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Contact_templateTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Contact_templateTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Contact_templateTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Contact_templateTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Contact_templateTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Contact_templateTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_Contact_templateTable.Data_stateColumn),Integer),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Contact_templateTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsContact_template_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Contact_template_idColumn)
        End Function
        
        Public Function IsContact_template_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Contact_template_nameColumn)
        End Function
        
        Public Function IsContact_category_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Contact_category_kbnColumn)
        End Function
        
        Public Function IsContentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.ContentColumn)
        End Function
        
        Public Function IsContent_textColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Content_textColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.SeqColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Contact_templateTable.Data_stateColumn)
        End Function
        
        Public Sub SetContact_template_idColumnNull()
            Me(Me.m_Contact_templateTable.Contact_template_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContact_template_nameColumnNull()
            Me(Me.m_Contact_templateTable.Contact_template_nameColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContact_category_kbnColumnNull()
            Me(Me.m_Contact_templateTable.Contact_category_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContentColumnNull()
            Me(Me.m_Contact_templateTable.ContentColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetContent_textColumnNull()
            Me(Me.m_Contact_templateTable.Content_textColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Contact_templateTable.SeqColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Contact_templateTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Contact_templateTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Contact_templateTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Contact_templateTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Contact_templateTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Contact_templateTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
