' Supplies the column names of Treatment as shared read-only string properties on a sealed class
' with a private constructor. Each getter returns a literal equal to its own property name and
' keeps no state. Several texts here, such as Treatment_id, Treatment_category_id, Seq and
' Expire_date, reappear unchanged in Treatment_course, Treatment_room, Treatment_category and
' Treatment_user, so a rename in one place leaves the same text in the others.
Option Strict Off
Option Explicit On

Imports System

Namespace Columns
    ''' <summary>
    '''Treatment からのカラム定義クラス
    ''' </summary>
    Public NotInheritable Class Treatment
        ''' <summary>
        ''' Treatment_id
        ''' </summary>
        Public Shared ReadOnly Property Treatment_id As String
            Get
                ' Same text as the Treatment_id key in Treatment_course and Treatment_room.
                Return "Treatment_id"
            End Get
        End Property
        ''' <summary>
        ''' Parent_treatment_id
        ''' </summary>
        Public Shared ReadOnly Property Parent_treatment_id As String
            Get
                ' Differs from Treatment_id by the Parent_ prefix; the two are separate keys.
                Return "Parent_treatment_id"
            End Get
        End Property
        ''' <summary>
        ''' Treatment_name
        ''' </summary>
        Public Shared ReadOnly Property Treatment_name As String
            Get
                ' Unlike Treatment_user_name and Treatment_category_name, this text carries no
                ' extra middle part.
                Return "Treatment_name"
            End Get
        End Property
        ''' <summary>
        ''' Short_name
        ''' </summary>
        Public Shared ReadOnly Property Short_name As String
            Get
                ' Single-name key; returned without change.
                Return "Short_name"
            End Get
        End Property
        ''' <summary>
        ''' Insurance_flag
        ''' </summary>
        Public Shared ReadOnly Property Insurance_flag As String
            Get
                ' Same flag naming as elsewhere; the class defines no flag values.
                Return "Insurance_flag"
            End Get
        End Property
        ''' <summary>
        ''' Document_id
        ''' </summary>
        Public Shared ReadOnly Property Document_id As String
            Get
                ' Id key whose text appears in no other class shown here.
                Return "Document_id"
            End Get
        End Property
        ''' <summary>
        ''' Price
        ''' </summary>
        Public Shared ReadOnly Property Price As String
            Get
                ' Only the name is given; the type and currency of the value are not set here.
                Return "Price"
            End Get
        End Property
        ''' <summary>
        ''' Time
        ''' </summary>
        Public Shared ReadOnly Property Time As String
            Get
                ' Four characters; it is a key name, not a time value.
                Return "Time"
            End Get
        End Property
        ''' <summary>
        ''' Course_flag
        ''' </summary>
        Public Shared ReadOnly Property Course_flag As String
            Get
                ' First of four keys that share the Course_ prefix.
                Return "Course_flag"
            End Get
        End Property
        ''' <summary>
        ''' Course_count
        ''' </summary>
        Public Shared ReadOnly Property Course_count As String
            Get
                ' Distinct from the Count key of Treatment_course, which has no prefix.
                Return "Course_count"
            End Get
        End Property
        ''' <summary>
        ''' Course_expire_kbn
        ''' </summary>
        Public Shared ReadOnly Property Course_expire_kbn As String
            Get
                ' The kbn suffix is kept verbatim; no code values are defined here.
                Return "Course_expire_kbn"
            End Get
        End Property
        ''' <summary>
        ''' Course_expire_months
        ''' </summary>
        Public Shared ReadOnly Property Course_expire_months As String
            Get
                ' Paired by prefix with Course_expire_kbn; the two remain separate keys.
                Return "Course_expire_months"
            End Get
        End Property
        ''' <summary>
        ''' Remarks
        ''' </summary>
        Public Shared ReadOnly Property Remarks As String
            Get
                ' Remarks and Remarks_text are separate keys, one a prefix of the other, so
                ' matching must be exact.
                Return "Remarks"
            End Get
        End Property
        ''' <summary>
        ''' Remarks_text
        ''' </summary>
        Public Shared ReadOnly Property Remarks_text As String
            Get
                ' Twelve characters, differing from Remarks by the _text suffix.
                Return "Remarks_text"
            End Get
        End Property
        ''' <summary>
        ''' Seq
        ''' </summary>
        Public Shared ReadOnly Property Seq As String
            Get
                ' Same text as Seq in Tooth_state, Treatment_category and Treatment_user.
                Return "Seq"
            End Get
        End Property
        ''' <summary>
        ''' Expire_date
        ''' </summary>
        Public Shared ReadOnly Property Expire_date As String
            Get
                ' Same text as Expire_date in Tooth_state, Treatment_category and Treatment_user.
                Return "Expire_date"
            End Get
        End Property
        ''' <summary>
        ''' Treatment_category_id
        ''' </summary>
        Public Shared ReadOnly Property Treatment_category_id As String
            Get
                ' Identical to the Treatment_category_id key of Treatment_category.
                Return "Treatment_category_id"
            End Get
        End Property
        ''' <summary>
        ''' Online_reservation_flag
        ''' </summary>
        Public Shared ReadOnly Property Online_reservation_flag As String
            Get
                ' Paired by prefix with Online_reservation_name below.
                Return "Online_reservation_flag"
            End Get
        End Property
        ''' <summary>
        ''' Online_reservation_name
        ''' </summary>
        Public Shared ReadOnly Property Online_reservation_name As String
            Get
                ' Separate from Treatment_name and Short_name despite also being a name key.
                Return "Online_reservation_name"
            End Get
        End Property
        ''' <summary>
        ''' Reservation_mail_text
        ''' </summary>
        Public Shared ReadOnly Property Reservation_mail_text As String
            Get
                ' First of three *_mail_text keys; their prefixes alone tell them apart.
                Return "Reservation_mail_text"
            End Get
        End Property
        ''' <summary>
        ''' Cancel_mail_text
        ''' </summary>
        Public Shared ReadOnly Property Cancel_mail_text As String
            Get
                ' Same _mail_text ending as Reservation_mail_text.
                Return "Cancel_mail_text"
            End Get
        End Property
        ''' <summary>
        ''' Announce_mail_text
        ''' </summary>
        Public Shared ReadOnly Property Announce_mail_text As String
            Get
                ' Third of the *_mail_text keys.
                Return "Announce_mail_text"
            End Get
        End Property
        ''' <summary>
        ''' Reserve_remark
        ''' </summary>
        Public Shared ReadOnly Property Reserve_remark As String
            Get
                ' Reserve_ here, not Reservation_, so the exact spelling matters.
                Return "Reserve_remark"
            End Get
        End Property
        ''' <summary>
        ''' Ex_base_id
        ''' </summary>
        Public Shared ReadOnly Property Ex_base_id As String
            Get
                ' Distinct from Base_id below; the Ex_ prefix makes it another key.
                Return "Ex_base_id"
            End Get
        End Property
        ''' <summary>
        ''' Accounting_unit_id
        ''' </summary>
        Public Shared ReadOnly Property Accounting_unit_id As String
            Get
                ' Id key whose text appears in no other class shown here.
                Return "Accounting_unit_id"
            End Get
        End Property
        ''' <summary>
        ''' Treatment_type
        ''' </summary>
        Public Shared ReadOnly Property Treatment_type As String
            Get
                ' Ends in _type rather than the kbn suffix used elsewhere.
                Return "Treatment_type"
            End Get
        End Property
        ''' <summary>
        ''' Base_id
        ''' </summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                ' Same text as Base_id in the other classes shown, and not the same key as
                ' Ex_base_id.
                Return "Base_id"
            End Get
        End Property
        ''' <summary>
        ''' Create_date
        ''' </summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                ' Shared with Create_date in the other classes.
                Return "Create_date"
            End Get
        End Property
        ''' <summary>
        ''' Create_user_id
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                ' Shared with Create_user_id in the other classes.
                Return "Create_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Update_date
        ''' </summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                ' Shared with Update_date in the other classes.
                Return "Update_date"
            End Get
        End Property
        ''' <summary>
        ''' Update_user_id
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                ' Shared with Update_user_id in the other classes.
                Return "Update_user_id"
            End Get
        End Property
        ''' <summary>
        ''' Data_state
        ''' </summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                ' Last key, matching Data_state in the other classes.
                Return "Data_state"
            End Get
        End Property
        ''' <summary>
        ''' Private and empty, so no instance of Treatment can be created from outside; only its
        ''' shared members are used.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
