' Supplies twelve name strings as shared read-only properties, each returning a private shared
' field initialised to the property's own name. Every other class in these files has Create_date,
' Create_user_id, Update_date, Update_user_id and Data_state members, but this one has none of
' them, so code that needs those names must take them from another class.
Namespace Columns
    Public NotInheritable Class Response_analysis_view

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Response_kbn() As String
            Get
                Return m_Response_kbn
            End Get
        End Property
        Private Shared m_Response_kbn As String = "Response_kbn"

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"

        Public Shared ReadOnly Property Response_date() As String
            Get
                Return m_Response_date
            End Get
        End Property
        Private Shared m_Response_date As String = "Response_date"

        Public Shared ReadOnly Property Advertise_id() As String
            Get
                Return m_Advertise_id
            End Get
        End Property
        Private Shared m_Advertise_id As String = "Advertise_id"

        Public Shared ReadOnly Property Response_data_id() As String
            Get
                Return m_Response_data_id
            End Get
        End Property
        Private Shared m_Response_data_id As String = "Response_data_id"

        Public Shared ReadOnly Property Treatment_id() As String
            Get
                Return m_Treatment_id
            End Get
        End Property
        Private Shared m_Treatment_id As String = "Treatment_id"

        ''' <summary>
        ''' Parent_treatment_id is a separate text from Treatment_id above. Only Treatment_id has a
        ''' counterpart in Reservation_view and Reserve_remark_item.
        ''' </summary>
        Public Shared ReadOnly Property Parent_treatment_id() As String
            Get
                Return m_Parent_treatment_id
            End Get
        End Property
        Private Shared m_Parent_treatment_id As String = "Parent_treatment_id"

        ''' <summary>
        ''' Zip_code_home differs from Saler.Zipcode in both spelling and suffix, so the two are not
        ''' interchangeable strings.
        ''' </summary>
        Public Shared ReadOnly Property Zip_code_home() As String
            Get
                Return m_Zip_code_home
            End Get
        End Property
        Private Shared m_Zip_code_home As String = "Zip_code_home"

        Public Shared ReadOnly Property Age() As String
            Get
                Return m_Age
            End Get
        End Property
        Private Shared m_Age As String = "Age"

        ''' <summary>
        ''' Returns the bare text "Code", which is not the same string as Master_code in
        ''' Revolt2_user or Master_code1 in the other Revolt classes.
        ''' </summary>
        Public Shared ReadOnly Property Code() As String
            Get
                Return m_Code
            End Get
        End Property
        Private Shared m_Code As String = "Code"

        Public Shared ReadOnly Property Pref() As String
            Get
                Return m_Pref
            End Get
        End Property
        Private Shared m_Pref As String = "Pref"

        Public Shared ReadOnly Property City() As String
            Get
                Return m_City
            End Get
        End Property
        Private Shared m_City As String = "City"
    End Class
End Namespace
