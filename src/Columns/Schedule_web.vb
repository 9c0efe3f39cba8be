' Supplies the ten SCHEDULE_WEB name strings as shared read-only properties, each backed by a
' private shared field whose text is identical to its property name. Getters only return their
' fields, so reads need no setup and no instance. The private constructor and NotInheritable leave
' the type name as the only entry point.
Namespace Columns
    ''' <summary>
    ''' SCHEDULE_WEB
    ''' </summary>
    Public NotInheritable Class Schedule_web
        ''' <summary>
        ''' The first name here is Staff_id, not an id named after the class. The Staff class holds
        ''' the same literal "Staff_id", so the two compare equal.
        ''' </summary>
        Private Shared m_Staff_id As String = "Staff_id"
        Private Shared m_Schedule_date As String = "Schedule_date"
        Private Shared m_Status_text As String = "Status_text"
        Private Shared m_Remarks As String = "Remarks"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        ''' <summary>
        ''' Last of the six trailing names, whose literals match those in the other non-view classes
        ''' here.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
        Private Sub New()
        End Sub
        ''' <summary>
        ''' スタッフID
        ''' </summary>
        Public Shared ReadOnly Property Staff_id() As String
            Get
                Return m_Staff_id
            End Get
        End Property
        ''' <summary>
        ''' 日付
        ''' </summary>
        Public Shared ReadOnly Property Schedule_date() As String
            Get
                ' Returns the name "Schedule_date" only; no date value passes through this getter.
                Return m_Schedule_date
            End Get
        End Property
        ''' <summary>
        ''' ステータス
        ''' </summary>
        Public Shared ReadOnly Property Status_text() As String
            Get
                Return m_Status_text
            End Get
        End Property
        ''' <summary>
        ''' 備考
        ''' </summary>
        Public Shared ReadOnly Property Remarks() As String
            Get
                Return m_Remarks
            End Get
        End Property
        ''' <summary>
        ''' 拡張情報
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                ' Returns "Data_state". As everywhere in this class, there is no setter, so the
                ' value stays fixed.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
