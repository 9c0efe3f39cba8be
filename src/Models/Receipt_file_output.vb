' Carries one record made up of identifiers, an examination date, per-category Integer scores, a
' Decimal total, burden figures, fault and remark text, flags and audit stamps. Each public
' property reads or writes exactly one private field, with no validation, conversion or
' derivation. No setter touches another field, so callers may fill the properties in any order,
' and related values such as the total against the category scores stay as the caller set them.
' The record key can be read through Division_receipt_sum_id and through the overridden PrimaryID,
' and both read the same field.
Option Explicit On

Imports System.ComponentModel


Namespace Models
#Region "Receipt_file_outputModel"
    ''' <summary>
    ''' Serializable lets runtime serializers store the private fields below, and DataObject exposes
    ''' the type to design-time data source tools. The common Model base class supplies the
    ''' overridable PrimaryID that this type overrides.
    ''' </summary>
    <Serializable(), DataObject()> Public Class Receipt_file_output
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' This constructor assigns nothing, so a new instance starts with every Integer and
        ''' Decimal at 0, every String at Nothing, every Date at Date.MinValue and Data_state at its
        ''' enum's zero value. Tools that create objects by reflection and then assign properties
        ''' need a public parameterless constructor like this one.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal division_receipt_sum_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal medical_seq As Integer, ByVal treatment_user_id As Integer, ByVal medical_examination_score As Integer, ByVal medical_management_score As Integer, ByVal home_medical_score As Integer, ByVal medicine_score As Integer, ByVal injection_score As Integer, ByVal treatment_score As Integer, ByVal operation_score As Integer, ByVal esthesia_score As Integer, ByVal inspection_score As Integer, ByVal image_examination_score As Integer, ByVal rehabilitation_score As Integer, ByVal mental_score As Integer, ByVal radiation_score As Integer, ByVal pathology_examination_score As Integer, ByVal total_score As Decimal, ByVal burden_amount As Integer, ByVal insurance_combi As String, ByVal burden_rate As Integer, ByVal fault_kbn As Integer, ByVal fault_examination_month As String, ByVal remarks As String, ByVal division_work_flag As Integer, ByVal division_receipt_flag As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        End Sub

#Region "Private variables"
        ''' <summary>
        ''' Backing field for the record key. Both Division_receipt_sum_id and PrimaryID read it, so
        ''' changing it through the setter also changes what PrimaryID reports.
        ''' </summary>
        Private m_Division_receipt_sum_id As Integer
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Holds a full date and time, and nothing here strips the time part, so two examination
        ''' dates on the same day compare unequal if their times differ.
        ''' </summary>
        Private m_Examination_date As Date
        Private m_Medical_seq As Integer
        Private m_Treatment_user_id As Integer
        ''' <summary>
        ''' The category scores from here down to the pathology score are independent Integer fields
        ''' with no range check. Negative values and values up to Integer.MaxValue are stored as
        ''' given.
        ''' </summary>
        Private m_Medical_examination_score As Integer
        Private m_Medical_management_score As Integer
        Private m_Home_medical_score As Integer
        Private m_Medicine_score As Integer
        Private m_Injection_score As Integer
        Private m_Treatment_score As Integer
        Private m_Operation_score As Integer
        Private m_Esthesia_score As Integer
        Private m_Inspection_score As Integer
        Private m_Image_examination_score As Integer
        Private m_Rehabilitation_score As Integer
        Private m_Mental_score As Integer
        Private m_Radiation_score As Integer
        Private m_Pathology_examination_score As Integer
        ''' <summary>
        ''' Total_score is Decimal while each category score is Integer, so it can hold a fractional
        ''' total such as 12.5, which no sum of the integer scores could give. Nothing in this class
        ''' recomputes it.
        ''' </summary>
        Private m_Total_score As Decimal
        Private m_Burden_amount As Integer
        ''' <summary>
        ''' Insurance_combi is free text with no parsing or splitting here, so an empty string and
        ''' Nothing are both stored unchanged.
        ''' </summary>
        Private m_Insurance_combi As String
        Private m_Burden_rate As Integer
        Private m_Fault_kbn As Integer
        ''' <summary>
        ''' Fault_examination_month is a String rather than a Date, so it is never checked as a
        ''' month here, and a value such as an empty string passes through to callers as is.
        ''' </summary>
        Private m_Fault_examination_month As String
        Private m_Remarks As String
        Private m_Division_work_flag As Integer
        Private m_Division_receipt_flag As Integer
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Data_state keeps the zero value of the DataState enumeration until a caller sets it, and
        ''' this class never changes it when other properties are written.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState

        ''' <summary>
        ''' These four text fields have no constructor parameters and each starts as Nothing; they
        ''' are filled separately from the core columns above.
        ''' </summary>
        Private m_Insurer_first_name As String
        Private m_Insurer_last_name As String
        Private m_Medical_no As String
        Private m_Treatment_user_name As String
        'MEI No.20
        Private m_primary_patient_insurance_id As Integer
        ''' <summary>
        ''' The four public money IDs are separate slots with no ordering or uniqueness rule, so the
        ''' same ID may sit in two slots, and an unused slot reads 0.
        ''' </summary>
        Private m_patient_public_money_id1 As Integer
        Private m_patient_public_money_id2 As Integer
        Private m_patient_public_money_id3 As Integer
        Private m_patient_public_money_id4 As Integer
        'MEI No.20


#End Region

#Region "Properties"
        ''' <summary>
        ''' DataObjectField(True, True, False) flags this property to data-binding tools as primary
        ''' key, identity and not nullable. It adds no runtime check, so the setter still accepts 0
        ''' or any other Integer.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Division_receipt_sum_id() As Integer
            Get
                Return m_Division_receipt_sum_id
            End Get
            Set(value As Integer)
                m_Division_receipt_sum_id = value
            End Set
        End Property
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(value As Integer)
                m_Patient_id = value
            End Set
        End Property
        Public Property Examination_date() As Date
            Get
                Return m_Examination_date
            End Get
            Set(value As Date)
                m_Examination_date = value
            End Set
        End Property
        Public Property Medical_seq() As Integer
            Get
                Return m_Medical_seq
            End Get
            Set(value As Integer)
                m_Medical_seq = value
            End Set
        End Property
        Public Property Treatment_user_id() As Integer
            Get
                Return m_Treatment_user_id
            End Get
            Set(value As Integer)
                m_Treatment_user_id = value
            End Set
        End Property
        Public Property Medical_examination_score() As Integer
            Get
                Return m_Medical_examination_score
            End Get
            Set(value As Integer)
                m_Medical_examination_score = value
            End Set
        End Property
        Public Property Medical_management_score() As Integer
            Get
                Return m_Medical_management_score
            End Get
            Set(value As Integer)
                m_Medical_management_score = value
            End Set
        End Property
        Public Property Home_medical_score() As Integer
            Get
                Return m_Home_medical_score
            End Get
            Set(value As Integer)
                m_Home_medical_score = value
            End Set
        End Property
        Public Property Medicine_score() As Integer
            Get
                Return m_Medicine_score
            End Get
            Set(value As Integer)
                m_Medicine_score = value
            End Set
        End Property
        Public Property Injection_score() As Integer
            Get
                Return m_Injection_score
            End Get
            Set(value As Integer)
                m_Injection_score = value
            End Set
        End Property
        Public Property Treatment_score() As Integer
            Get
                Return m_Treatment_score
            End Get
            Set(value As Integer)
                m_Treatment_score = value
            End Set
        End Property
        Public Property Operation_score() As Integer
            Get
                Return m_Operation_score
            End Get
            Set(value As Integer)
                m_Operation_score = value
            End Set
        End Property
        Public Property Esthesia_score() As Integer
            Get
                Return m_Esthesia_score
            End Get
            Set(value As Integer)
                m_Esthesia_score = value
            End Set
        End Property
        Public Property Inspection_score() As Integer
            Get
                Return m_Inspection_score
            End Get
            Set(value As Integer)
                m_Inspection_score = value
            End Set
        End Property
        Public Property Image_examination_score() As Integer
            Get
                Return m_Image_examination_score
            End Get
            Set(value As Integer)
                m_Image_examination_score = value
            End Set
        End Property
        Public Property Rehabilitation_score() As Integer
            Get
                Return m_Rehabilitation_score
            End Get
            Set(value As Integer)
                m_Rehabilitation_score = value
            End Set
        End Property
        Public Property Mental_score() As Integer
            Get
                Return m_Mental_score
            End Get
            Set(value As Integer)
                m_Mental_score = value
            End Set
        End Property
        Public Property Radiation_score() As Integer
            Get
                Return m_Radiation_score
            End Get
            Set(value As Integer)
                m_Radiation_score = value
            End Set
        End Property
        Public Property Pathology_examination_score() As Integer
            Get
                Return m_Pathology_examination_score
            End Get
            Set(value As Integer)
                m_Pathology_examination_score = value
            End Set
        End Property
        ''' <summary>
        ''' Setting a category score does not update Total_score, and setting Total_score does not
        ''' change any score. For example, setting two scores to 10 and 20 leaves Total_score at
        ''' whatever it was, which is 0 on a new instance.
        ''' </summary>
        Public Property Total_score() As Decimal
            Get
                Return m_Total_score
            End Get
            Set(value As Decimal)
                m_Total_score = value
            End Set
        End Property
        ''' <summary>
        ''' Burden_amount and Burden_rate are separate integers, and no amount is derived from the
        ''' rate here. Setting Burden_rate to 30 leaves Burden_amount unchanged.
        ''' </summary>
        Public Property Burden_amount() As Integer
            Get
                Return m_Burden_amount
            End Get
            Set(value As Integer)
                m_Burden_amount = value
            End Set
        End Property
        Public Property Insurance_combi() As String
            Get
                Return m_Insurance_combi
            End Get
            Set(value As String)
                m_Insurance_combi = value
            End Set
        End Property
        Public Property Burden_rate() As Integer
            Get
                Return m_Burden_rate
            End Get
            Set(value As Integer)
                m_Burden_rate = value
            End Set
        End Property
        ''' <summary>
        ''' Fault_kbn is a plain Integer with no list of allowed values in this class, so any
        ''' number, including 0 from a fresh instance, is returned as stored.
        ''' </summary>
        Public Property Fault_kbn() As Integer
            Get
                Return m_Fault_kbn
            End Get
            Set(value As Integer)
                m_Fault_kbn = value
            End Set
        End Property
        Public Property Fault_examination_month() As String
            Get
                Return m_Fault_examination_month
            End Get
            Set(value As String)
                m_Fault_examination_month = value
            End Set
        End Property
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(value As String)
                m_Remarks = value
            End Set
        End Property
        ''' <summary>
        ''' The two division flags are Integers, not Booleans, so values other than 0 and 1 are
        ''' accepted and returned unchanged.
        ''' </summary>
        Public Property Division_work_flag() As Integer
            Get
                Return m_Division_work_flag
            End Get
            Set(value As Integer)
                m_Division_work_flag = value
            End Set
        End Property
        Public Property Division_receipt_flag() As Integer
            Get
                Return m_Division_receipt_flag
            End Get
            Set(value As Integer)
                m_Division_receipt_flag = value
            End Set
        End Property
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(value As Integer)
                m_Base_id = value
            End Set
        End Property
        ''' <summary>
        ''' The audit properties are not stamped automatically. Create_date and Update_date stay at
        ''' Date.MinValue, and the user IDs stay at 0, unless a caller assigns them.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(value As Date)
                m_Create_date = value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(value As Date)
                m_Update_date = value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(value As FENDAZA.Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property
#End Region

#Region "Interface implementation"
        ''' <summary>
        ''' Read-only override that returns the same field as Division_receipt_sum_id. After
        ''' Division_receipt_sum_id is set to 42, PrimaryID returns 42, and the key can be changed
        ''' only through that property.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Division_receipt_sum_id
            End Get
        End Property
#End Region

        Public Property Insurer_First_Name() As String
            Get
                Return m_Insurer_first_name
            End Get
            Set(value As String)
                m_Insurer_first_name = value
            End Set
        End Property
        Public Property Insurer_Last_Name() As String
            Get
                Return m_Insurer_last_name
            End Get
            Set(value As String)
                m_Insurer_last_name = value
            End Set
        End Property
        Public Property Medical_No() As String
            Get
                Return m_Medical_no
            End Get
            Set(value As String)
                m_Medical_no = value
            End Set
        End Property
        ''' <summary>
        ''' Treatment_User_Name is stored apart from Treatment_user_id, and changing one does not
        ''' update the other, so the pair matches only if the caller keeps it so.
        ''' </summary>
        Public Property Treatment_User_Name() As String
            Get
                Return m_Treatment_user_name
            End Get
            Set(value As String)
                m_Treatment_user_name = value
            End Set
        End Property
        'MEI No.20
        Public Property Primary_Patient_Insurance_ID() As Integer
            Get
                Return m_primary_patient_insurance_id
            End Get
            Set(value As Integer)
                m_primary_patient_insurance_id = value
            End Set
        End Property

        ''' <summary>
        ''' Each public money ID property maps to its own numbered field, ID1 to
        ''' m_patient_public_money_id1 and so on. Primary_Patient_Insurance_ID above follows the
        ''' same one-field pattern.
        ''' </summary>
        Public Property Patient_Public_Money_ID1() As Integer
            Get
                Return m_patient_public_money_id1
            End Get
            Set(value As Integer)
                m_patient_public_money_id1 = value
            End Set
        End Property
        Public Property Patient_Public_Money_ID2() As Integer
            Get
                Return m_patient_public_money_id2
            End Get
            Set(value As Integer)
                m_patient_public_money_id2 = value
            End Set
        End Property
        Public Property Patient_Public_Money_ID3() As Integer
            Get
                Return m_patient_public_money_id3
            End Get
            Set(value As Integer)
                m_patient_public_money_id3 = value
            End Set
        End Property
        Public Property Patient_Public_Money_ID4() As Integer
            Get
                Return m_patient_public_money_id4
            End Get
            Set(value As Integer)
                m_patient_public_money_id4 = value
            End Set
        End Property

        'MEI No.20
    End Class
#End Region
End Namespace
