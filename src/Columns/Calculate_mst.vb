' Supplies fixed name strings through shared read-only properties of a class that cannot be
' instantiated or inherited. Each getter returns a private shared field whose text equals the
' property name. Apart from the five create, update and state names at the end, it shares
' Henkou_kbn, Start_date and End_date with Calculate_limit and adds Base_id.
Namespace Columns
Public NotInheritable Class Calculate_mst
	''' <summary>
	''' The private constructor and NotInheritable leave the shared properties as the only entry
	''' point, for example Calculate_mst.Tensu, which returns "Tensu".
	''' </summary>
	Private Sub New()
	End Sub

    '変更区分
    Public Shared ReadOnly Property Henkou_kbn() As String
        Get
            Return m_Henkou_kbn
        End Get
    End Property
	''' <summary>
	''' The text matches the property name exactly and is the same as Henkou_kbn in Calculate_limit,
	''' but it lives in a separate field.
	''' </summary>
	Private Shared m_Henkou_kbn As String = "Henkou_kbn"

	'算定ID
	Public Shared ReadOnly Property Calculate_id() As String
        Get
            Return m_Calculate_id
        End Get
    End Property
	Private Shared m_Calculate_id As String = "Calculate_id"

	'回数下限
	Public Shared ReadOnly Property Low_count() As String
        Get
            Return m_Low_count
        End Get
    End Property
	''' <summary>
	''' Low_count and High_count are two independent strings. The class only returns their names and
	''' neither relates nor checks any values.
	''' </summary>
	Private Shared m_Low_count As String = "Low_count"

	'回数上限
	Public Shared ReadOnly Property High_count() As String
        Get
            Return m_High_count
        End Get
    End Property
	Private Shared m_High_count As String = "High_count"

	'包括区分
	Public Shared ReadOnly Property Houkatu_kbn() As String
        Get
            Return m_Houkatu_kbn
        End Get
    End Property
	''' <summary>
	''' The spelling "Houkatu_kbn" must be used exactly as written, because a caller typing any
	''' other spelling gets a different string.
	''' </summary>
	Private Shared m_Houkatu_kbn As String = "Houkatu_kbn"

	'点数
	Public Shared ReadOnly Property Tensu() As String
        Get
            Return m_Tensu
        End Get
    End Property
	Private Shared m_Tensu As String = "Tensu"

	'運用開始年月日
	Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property
	Private Shared m_Start_date As String = "Start_date"

	'運用終了年月日
	Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property
	Private Shared m_End_date As String = "End_date"

	'事業所ID
	Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
	''' <summary>
	''' Base_id appears here, although Calculate_limit and Calculate_limit_user have no such name.
	''' </summary>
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
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
