' Gives the column names of one table as shared read-only properties, so callers can write
' Columns.Introduce_kbn.Seq instead of typing the literal text. Each property returns a private
' shared string field whose value is exactly the property's own name. The field's initializer sets
' that value before any shared member of the class is first used. The class holds no instance
' state and needs no particular order of calls.
Namespace Columns
    ''' <summary>Introduce_kbnテーブル</summary>
    Public NotInheritable Class Introduce_kbn

        ''' <summary>
        ''' The constructor is private and the class is NotInheritable, so the type is used only
        ''' through its shared members and no outside code can create it or derive from it.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns the text "Introduce_kbn_id". Callers put the returned string into their own
        ''' queries or row lookups, so changing the field's value changes the column name for every
        ''' caller at once.
        ''' </summary>
        Public Shared ReadOnly Property Introduce_kbn_id() As String
            Get
                Return m_Introduce_kbn_id
            End Get
        End Property
        Private Shared m_Introduce_kbn_id As String = "Introduce_kbn_id"

        Public Shared ReadOnly Property Introduce_kbn_name() As String
            Get
                Return m_Introduce_kbn_name
            End Get
        End Property
        Private Shared m_Introduce_kbn_name As String = "Introduce_kbn_name"

        ''' <summary>
        ''' Point_rate_source and Point_rate_destination are two separate names that differ only in
        ''' their last word. Using one where the other was meant reads or writes the wrong column
        ''' without any error from this class.
        ''' </summary>
        Public Shared ReadOnly Property Point_rate_source() As String
            Get
                Return m_Point_rate_source
            End Get
        End Property
        Private Shared m_Point_rate_source As String = "Point_rate_source"

        Public Shared ReadOnly Property Point_rate_destination() As String
            Get
                Return m_Point_rate_destination
            End Get
        End Property
        Private Shared m_Point_rate_destination As String = "Point_rate_destination"

        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Private Shared m_Seq As String = "Seq"

        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        Private Shared m_Expire_date As String = "Expire_date"

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Private Shared m_Base_id As String = "Base_id"

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Private Shared m_Create_date As String = "Create_date"

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Private Shared m_Create_user_id As String = "Create_user_id"

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Private Shared m_Update_date As String = "Update_date"

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Private Shared m_Update_user_id As String = "Update_user_id"

        ''' <summary>
        ''' Data_state closes the set of six names, from Base_id to here, that every other column
        ''' class in this namespace also exposes except Largemedical_mst, which has no Base_id.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
