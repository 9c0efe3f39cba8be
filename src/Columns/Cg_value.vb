' Supplies fixed name strings through shared read-only properties of a class that can be neither
' instantiated nor inherited, each identical to its property name. It repeats Option_id, Column_id
' and Layout_id from Cg_option, Cg_column and Cg_layout, and adds Value_id, Value, Patient_id,
' Row_no and Medicalrecord_id. Cg_value_search_view holds all of these names plus more, with the
' same text.
Namespace Columns
Public NotInheritable Class Cg_value
	''' <summary>
	''' No instance or subclass is possible, so the names are read as Cg_value.Value_id and similar.
	''' </summary>
	Private Sub New()
	End Sub

	'値ID
	Public Shared ReadOnly Property Value_id() As String
        Get
            Return m_Value_id
        End Get
    End Property
	Private Shared m_Value_id As String = "Value_id"

	'値
	Public Shared ReadOnly Property Value() As String
        Get
            ' A property named Value is an ordinary member here, so Cg_value.Value returns the
            ' string "Value".
            Return m_Value
        End Get
    End Property
	Private Shared m_Value As String = "Value"

	'選択肢ID
	Public Shared ReadOnly Property Option_id() As String
        Get
            Return m_Option_id
        End Get
    End Property
	''' <summary>
	''' Option_id, Column_id and Layout_id use the same text as in Cg_option, Cg_column and
	''' Cg_layout.
	''' </summary>
	Private Shared m_Option_id As String = "Option_id"

	'項目ID
	Public Shared ReadOnly Property Column_id() As String
        Get
            Return m_Column_id
        End Get
    End Property
	Private Shared m_Column_id As String = "Column_id"

	'入力欄ID
	Public Shared ReadOnly Property Layout_id() As String
        Get
            Return m_Layout_id
        End Get
    End Property
	Private Shared m_Layout_id As String = "Layout_id"

	'患者ID
	Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
	Private Shared m_Patient_id As String = "Patient_id"

	'行番号
	Public Shared ReadOnly Property Row_no() As String
        Get
            Return m_Row_no
        End Get
    End Property
	''' <summary>
	''' "Row_no" is only a name string, and the class neither numbers nor checks rows.
	''' </summary>
	Private Shared m_Row_no As String = "Row_no"

	'診療記録ID
	Public Shared ReadOnly Property Medicalrecord_id() As String
        Get
            Return m_Medicalrecord_id
        End Get
    End Property
	''' <summary>
	''' "Medicalrecord_id" has no underscore between Medical and record, unlike "Medical_no"
	''' elsewhere, so it must be matched exactly as written.
	''' </summary>
	Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"

	'事業所ID
	Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
	Private Shared m_Base_id As String = "Base_id"

	'作成日
	Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
	Private Shared m_Create_date As String = "Create_date"

	'作成者ID
	Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
	Private Shared m_Create_user_id As String = "Create_user_id"

	'更新日
	Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
	Private Shared m_Update_date As String = "Update_date"

	'更新者ID
	Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
	Private Shared m_Update_user_id As String = "Update_user_id"

	'データ状態
	Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
	''' <summary>
	''' Shared fields are initialized before any getter reads them and are not reassigned in this
	''' class.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
