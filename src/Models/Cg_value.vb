' Holds one Cg_value record. This is a single string value tied to an Option_id, Column_id and
' Layout_id, placed by Row_no, and tied to a Patient_id and a Medicalrecord_id under a Base_id.
' Each property stores its value directly, with no check that the ids fit together. PrimaryID
' returns Value_id, and Data_state is left for the caller to set.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable covers every field below, including the stored text, and DataObject marks the
    ''' class for design-time data binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Cg_value
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Value_id starts at 0, which is what PrimaryID reports until it is set.
        ''' </summary>
        Private m_Value_id As Integer
        ''' <summary>
        ''' The value is held as a String whatever the column's type, so any conversion to a number
        ''' or date happens in the code that reads it. It starts as Nothing.
        ''' </summary>
        Private m_Value As String
        ''' <summary>
        ''' Option_id, Column_id and Layout_id are independent Integers, and nothing here checks
        ''' them against each other.
        ''' </summary>
        Private m_Option_id As Integer
        Private m_Column_id As Integer
        Private m_Layout_id As Integer
        ''' <summary>
        ''' Patient_id and Medicalrecord_id default to 0 until set.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Row_no is a plain Integer. Duplicates and gaps are stored as given.
        ''' </summary>
        Private m_Row_no As Integer
        Private m_Medicalrecord_id As Integer
        Private m_Base_id As Integer
        Private m_Create_date As Date '作成年月日
        Private m_Create_user_id As Integer '作成ユーザー
        Private m_Update_date As Date '更新年月日
        Private m_Update_user_id As Integer '更新ユーザー
        ''' <summary>
        ''' Starts at the enum's zero member until a caller sets it.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Leaves Value as Nothing and every id and Row_no at 0 until the caller sets them.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal value_id As Integer, ByVal value As String, ByVal option_id As Integer, ByVal column_id As Integer, ByVal layout_id As Integer, _
                       ByVal patient_id As Integer, ByVal row_no As Integer, ByVal medicalrecord_id As Integer, _
                    ByVal base_id As Integer, _
                    ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, _
                    ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region "プロパティー"
        ''' <summary>
        ''' 値ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Value_id() As Integer
            Get
                Return Me.m_Value_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted. The DataObjectField attribute only describes this
                ' property to binding tools as the primary-key identity column.
                Me.m_Value_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 値
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Value() As String
            Get
                ' Returns Nothing if no value was ever assigned.
                Return Me.m_Value
            End Get
            Set(ByVal Value As String)
                ' Inside this setter, the parameter named Value hides the property of the same
                ' name, so this line copies the incoming argument into m_Value. If the parameter
                ' were renamed, Value would mean the property again, and this line would assign
                ' the field to itself.
                Me.m_Value = Value
            End Set
        End Property

        ''' <summary>
        ''' オプションID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Option_id() As Integer
            Get
                Return Me.m_Option_id
            End Get
            Set(ByVal Value As Integer)
                ' An option id is stored even when Column_id belongs to a different column.
                Me.m_Option_id = Value
            End Set
        End Property

        ''' <summary>
        ''' カラムID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Column_id() As Integer
            Get
                Return Me.m_Column_id
            End Get
            Set(ByVal Value As Integer)
                ' Changing Column_id leaves Option_id and Layout_id as they were.
                Me.m_Column_id = Value
            End Set
        End Property

        ''' <summary>
        ''' レイアウトID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Layout_id() As Integer
            Get
                Return Me.m_Layout_id
            End Get
            Set(ByVal Value As Integer)
                ' Any layout id is accepted without a check.
                Me.m_Layout_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 患者ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                ' A Patient_id of 0 or a negative number is stored as given.
                Me.m_Patient_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 行番号
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Row_no() As Integer
            Get
                Return Me.m_Row_no
            End Get
            Set(ByVal Value As Integer)
                ' Two values may share a Row_no; nothing here makes it unique.
                Me.m_Row_no = Value
            End Set
        End Property

        ''' <summary>
        ''' 診療記録ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Medicalrecord_id() As Integer
            Get
                Return Me.m_Medicalrecord_id
            End Get
            Set(ByVal Value As Integer)
                ' Medicalrecord_id is stored independently of Patient_id, with no check that they
                ' belong together.
                Me.m_Medicalrecord_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                ' Base_id is stored as given.
                Me.m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 作成年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 作成ユーザー
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 更新年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 更新ユーザー
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' データ状態
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>取得してきたデータの状態をしめす、変更し適応する場合はこのステータスをNEWからUPDATEへ</remarks>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                ' Changing Value or any id does not update this state; only this setter does, as
                ' the remarks describe.
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' プライマリID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reads the same field as Value_id, so the two always match.
                Return Me.m_Value_id
            End Get
        End Property

#End Region

#Region "メソッド"


#End Region

#Region "イベント"

#End Region

    End Class

End Namespace
