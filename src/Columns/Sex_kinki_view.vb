' Gives four SEX_KINKI_VIEW name strings through shared read-only properties. Each property
' returns a private shared field whose text equals the property name. Unlike the non-view classes,
' this class has none of the trailing Base_id to Data_state names.
Namespace Columns
    ''' <summary>
    ''' SEX_KINKI_VIEW
    ''' </summary>
    Public NotInheritable Class Sex_kinki_view
        Private Shared m_Drug_code As String = "Drug_code"
        Private Shared m_Drug_name As String = "Drug_name"
        Private Shared m_Sex_distinction As String = "Sex_distinction"
        ''' <summary>
        ''' The literal is "Kwd_prm_code" exactly as written; matching must use that spelling.
        ''' </summary>
        Private Shared m_Kwd_prm_code As String = "Kwd_prm_code"
        Private Sub New()
        End Sub
        ''' <summary>
        ''' 医薬品コード
        ''' </summary>
        Public Shared ReadOnly Property Drug_code() As String
            Get
                Return m_Drug_code
            End Get
        End Property
        ''' <summary>
        ''' 医薬品名称
        ''' </summary>
        Public Shared ReadOnly Property Drug_name() As String
            Get
                Return m_Drug_name
            End Get
        End Property
        ''' <summary>
        ''' 性別区分
        ''' </summary>
        Public Shared ReadOnly Property Sex_distinction() As String
            Get
                Return m_Sex_distinction
            End Get
        End Property
        ''' <summary>
        ''' キーワードパラメータ
        ''' </summary>
        Public Shared ReadOnly Property Kwd_prm_code() As String
            Get
                Return m_Kwd_prm_code
            End Get
        End Property
    End Class
End Namespace
