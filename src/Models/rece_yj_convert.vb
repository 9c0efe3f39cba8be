Option Explicit On
Imports System.ComponentModel

Namespace Models
#Region "MasterRece_yj_convertModel"
    ''' <summary>
    ''' Drug code conversion master keyed by Rece_yj_convert_id. It holds several parallel code
    ''' fields plus names, packaging and validity dates for one entry.
    ''' </summary>
    <Serializable(), DataObject()> Public Class Rece_yj_convert
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' Leaves every field at its type default: String fields at Nothing, Integer fields at 0,
        ''' Date fields at Date.MinValue, and Data_state at the enum's zero-valued member. Code that
        ''' creates the object first and then fills it through the setters depends on this form.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal rece_yj_convert_id As Integer, ByVal hot9_code As String, ByVal hot7_code As String, ByVal company_no As String, ByVal prepare_no As String, ByVal logistical_no As String, ByVal jan_code As String, ByVal yakkakizyun_code As String, ByVal yj_code As String, ByVal drug_code As String, ByVal drug_code_2 As String, ByVal notice_name As String, ByVal sales_name As String, ByVal rece_name As String, ByVal unit As String, ByVal packing_form As String, ByVal packing_num As String, ByVal packing_unit As String, ByVal packing_quantity As String, ByVal packing_volume_unit As String, ByVal zaikei As String, ByVal manufacturer As String, ByVal sales_company As String, ByVal record_kbn As String, ByVal master_update_date As String, ByVal start_date As Date, ByVal end_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        End Sub

#Region "Private variables"
        ''' <summary>
        ''' The class is Serializable, so binary-serialized data is keyed by these private field
        ''' names. Renaming a field breaks reading data that was stored under the old name.
        ''' </summary>
        Private m_Rece_yj_convert_id As Integer
        ''' <summary>
        ''' Every code field is a String, so leading zeros and fixed widths are preserved. A numeric
        ''' type would turn "0012" into 12 and break lookups by code.
        ''' </summary>
        Private m_Hot9_code As String
        ''' <summary>
        ''' Hot7_code is stored independently of Hot9_code. Nothing in this class derives one from
        ''' the other or checks that they agree, so updating one leaves the other as it was.
        ''' </summary>
        Private m_Hot7_code As String
        ''' <summary>
        ''' Company_no, Prepare_no and Logistical_no are separate strings with no length or format
        ''' check. Each reads Nothing until assigned.
        ''' </summary>
        Private m_Company_no As String
        Private m_Prepare_no As String
        Private m_Logistical_no As String
        ''' <summary>
        ''' Jan_code is stored as given; no length or check digit is validated here.
        ''' </summary>
        Private m_Jan_code As String
        ''' <summary>
        ''' Yakkakizyun_code and Yj_code are separate slots. A lookup keyed on one finds nothing
        ''' through the other in this class, so a search by code must name the field it means.
        ''' </summary>
        Private m_Yakkakizyun_code As String
        Private m_Yj_code As String
        Private m_Drug_code As String
        ''' <summary>
        ''' Drug_code and Drug_code_2 are independent slots, and nothing in this class relates one
        ''' to the other.
        ''' </summary>
        Private m_Drug_code_2 As String
        ''' <summary>
        ''' The three name fields are independent, so one can be Nothing while the others are set.
        ''' Code that picks one name for display has to handle a Nothing value itself.
        ''' </summary>
        Private m_Notice_name As String
        Private m_Sales_name As String
        Private m_Rece_name As String
        ''' <summary>
        ''' Unit is plain text. Nothing here relates it to Packing_unit or Packing_volume_unit, so
        ''' the units are not converted or checked against each other.
        ''' </summary>
        Private m_Unit As String
        Private m_Packing_form As String
        ''' <summary>
        ''' Packing_num and Packing_quantity are text. Arithmetic on them needs parsing, which fails
        ''' on empty or non-numeric values.
        ''' </summary>
        Private m_Packing_num As String
        ''' <summary>
        ''' Packing_unit and Packing_volume_unit are stored verbatim. They are not validated against
        ''' Packing_num or Packing_quantity.
        ''' </summary>
        Private m_Packing_unit As String
        Private m_Packing_quantity As String
        Private m_Packing_volume_unit As String
        ''' <summary>
        ''' Zaikei, Manufacturer and Sales_company are free text stored as given, with no trimming.
        ''' </summary>
        Private m_Zaikei As String
        Private m_Manufacturer As String
        Private m_Sales_company As String
        ''' <summary>
        ''' Record_kbn accepts any string. No set of allowed values is enforced here.
        ''' </summary>
        Private m_Record_kbn As String
        ''' <summary>
        ''' Master_update_date is a String while Start_date and End_date are Date values. Comparing
        ''' it as text orders correctly only if every value has the same fixed-width format.
        ''' </summary>
        Private m_Master_update_date As String
        ''' <summary>
        ''' Unset dates read Date.MinValue, and nothing here requires Start_date to be on or before
        ''' End_date.
        ''' </summary>
        Private m_Start_date As Date
        ''' <summary>
        ''' End_date is a Date with a time component. An End_date held as midnight, compared with a
        ''' timestamp later on that same day, already tests as earlier, so a range check that must
        ''' include the last day has to compare only the Date part.
        ''' </summary>
        Private m_End_date As Date
        ''' <summary>
        ''' Base_id and the Create and Update fields are set only by the caller. Nothing here stamps
        ''' the current time or user.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Data_state reads the enum's zero-valued member until set. No setter in this class
        ''' changes it as a side effect.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region "Properties"
        ''' <summary>
        ''' DataObjectField(True, True, False) marks this property as primary key, identity and
        ''' non-nullable for data-bound designers.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Rece_yj_convert_id() As Integer
            Get
                Return m_Rece_yj_convert_id
            End Get
            Set(value As Integer)
                ' Accepts any Integer, including 0 and negatives. Because an unset id also reads
                ' 0, an unsaved entry and an entry with id 0 look the same here.
                m_Rece_yj_convert_id = value
            End Set
        End Property
        Public Property Hot9_code() As String
            Get
                Return m_Hot9_code
            End Get
            Set(value As String)
                ' The value is stored as given. No padding to a fixed width is applied, so a
                ' shorter code stays short.
                m_Hot9_code = value
            End Set
        End Property
        Public Property Hot7_code() As String
            Get
                Return m_Hot7_code
            End Get
            Set(value As String)
                m_Hot7_code = value
            End Set
        End Property
        Public Property Company_no() As String
            Get
                Return m_Company_no
            End Get
            Set(value As String)
                m_Company_no = value
            End Set
        End Property
        Public Property Prepare_no() As String
            Get
                Return m_Prepare_no
            End Get
            Set(value As String)
                m_Prepare_no = value
            End Set
        End Property
        Public Property Logistical_no() As String
            Get
                Return m_Logistical_no
            End Get
            Set(value As String)
                m_Logistical_no = value
            End Set
        End Property
        Public Property Jan_code() As String
            Get
                Return m_Jan_code
            End Get
            Set(value As String)
                ' No length or check digit is validated here, so a malformed code is stored as is.
                m_Jan_code = value
            End Set
        End Property
        Public Property Yakkakizyun_code() As String
            Get
                Return m_Yakkakizyun_code
            End Get
            Set(value As String)
                m_Yakkakizyun_code = value
            End Set
        End Property
        Public Property Yj_code() As String
            Get
                Return m_Yj_code
            End Get
            Set(value As String)
                m_Yj_code = value
            End Set
        End Property
        Public Property Drug_code() As String
            Get
                Return m_Drug_code
            End Get
            Set(value As String)
                m_Drug_code = value
            End Set
        End Property
        Public Property Drug_code_2() As String
            Get
                Return m_Drug_code_2
            End Get
            Set(value As String)
                m_Drug_code_2 = value
            End Set
        End Property
        Public Property Notice_name() As String
            Get
                Return m_Notice_name
            End Get
            Set(value As String)
                m_Notice_name = value
            End Set
        End Property
        Public Property Sales_name() As String
            Get
                Return m_Sales_name
            End Get
            Set(value As String)
                m_Sales_name = value
            End Set
        End Property
        Public Property Rece_name() As String
            Get
                Return m_Rece_name
            End Get
            Set(value As String)
                m_Rece_name = value
            End Set
        End Property
        Public Property Unit() As String
            Get
                Return m_Unit
            End Get
            Set(value As String)
                m_Unit = value
            End Set
        End Property
        Public Property Packing_form() As String
            Get
                Return m_Packing_form
            End Get
            Set(value As String)
                m_Packing_form = value
            End Set
        End Property
        Public Property Packing_num() As String
            Get
                Return m_Packing_num
            End Get
            Set(value As String)
                ' Packing_num is text. Integer.Parse on a zero-length or non-numeric value throws
                ' FormatException, while Integer.TryParse returns False and yields 0. Callers must
                ' choose which behaviour they want before doing arithmetic.
                m_Packing_num = value
            End Set
        End Property
        Public Property Packing_unit() As String
            Get
                Return m_Packing_unit
            End Get
            Set(value As String)
                m_Packing_unit = value
            End Set
        End Property
        Public Property Packing_quantity() As String
            Get
                Return m_Packing_quantity
            End Get
            Set(value As String)
                m_Packing_quantity = value
            End Set
        End Property
        Public Property Packing_volume_unit() As String
            Get
                Return m_Packing_volume_unit
            End Get
            Set(value As String)
                m_Packing_volume_unit = value
            End Set
        End Property
        Public Property Zaikei() As String
            Get
                Return m_Zaikei
            End Get
            Set(value As String)
                m_Zaikei = value
            End Set
        End Property
        Public Property Manufacturer() As String
            Get
                Return m_Manufacturer
            End Get
            Set(value As String)
                m_Manufacturer = value
            End Set
        End Property
        Public Property Sales_company() As String
            Get
                Return m_Sales_company
            End Get
            Set(value As String)
                m_Sales_company = value
            End Set
        End Property
        Public Property Record_kbn() As String
            Get
                Return m_Record_kbn
            End Get
            Set(value As String)
                m_Record_kbn = value
            End Set
        End Property
        Public Property Master_update_date() As String
            Get
                Return m_Master_update_date
            End Get
            Set(value As String)
                ' As text, "10" sorts before "9" because the first characters compare "1" with
                ' "9". Padding to "09" and "10" makes text order match numeric order.
                m_Master_update_date = value
            End Set
        End Property
        Public Property Start_date() As Date
            Get
                Return m_Start_date
            End Get
            Set(value As Date)
                ' A validity check needs both Start_date and End_date. If End_date is left unset
                ' at Date.MinValue, every later date falls outside the range, so such an entry
                ' never tests as valid.
                m_Start_date = value
            End Set
        End Property
        Public Property End_date() As Date
            Get
                Return m_End_date
            End Get
            Set(value As Date)
                m_End_date = value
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
        ''' Returns the same value as Rece_yj_convert_id, so changing that property changes this
        ''' object's identity.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reads the field directly, so the identity is 0 until Rece_yj_convert_id is
                ' assigned, and two fresh objects report the same PrimaryID.
                Return m_Rece_yj_convert_id
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
