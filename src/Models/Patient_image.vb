' Describes one stored patient image: its id, a thumbnail id, a file name, the photo date, tag and
' memo text, the owning patient's id, an extra path string, the base id, audit stamps and a data
' state. Every property reads or writes one private field; nothing here opens files, builds paths
' or loads the thumbnail, so the File_name and Extra_path strings are only data. Image_id is the
' key, both for data binding and through the PrimaryID override. The class is serializable and
' marked as a component-model data object.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Models

    <Serializable()> _
    <Global.System.ComponentModel.DataObject()> _
    Public Class Patient_image
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' Backing field shared by Image_id and PrimaryID; it is 0 until set.
        ''' </summary>
        Private m_Image_id As Int32
        ''' <summary>
        ''' Refers to the thumbnail only by number; no check is made that it exists.
        ''' </summary>
        Private m_Thumbnail_id As Int32
        ''' <summary>
        ''' The file name and Extra_path are separate strings that this class never combines or
        ''' checks against the file system.
        ''' </summary>
        Private m_File_name As String
        ''' <summary>
        ''' Reads as Date.MinValue until a photo date is assigned.
        ''' </summary>
        Private m_Photo_date As Date
        Private m_Tag As String
        Private m_Memo As String
        ''' <summary>
        ''' Only the patient's number is held, not a Patient object.
        ''' </summary>
        Private m_Patient_id As Int32
        Private m_Extra_path As String
        Private m_Base_id As Int32
        Private m_Create_date As Date
        Private m_Create_user_id As Int32
        Private m_Update_date As Date
        Private m_Update_user_id As Int32
        Private m_Data_state As FENDAZA.Common.Enums.DataState


        ''' <summary>
        ''' Parameterless constructor for serialization and binding tools that create the object and
        ''' then set its properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub
        Public Sub New(ByVal image_id As Int32, ByVal thumbnail_id As Int32, ByVal file_name As String, ByVal photo_date As Date, ByVal tag As String, ByVal memo As String, ByVal patient_id As Int32, ByVal extra_path As String, ByVal base_id As Int32, ByVal create_date As Date, ByVal create_user_id As Int32, ByVal update_date As Date, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
            MyBase.New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' DataObjectField(True, True, False) marks Image_id as a non-nullable identity primary key
        ''' for data-bound controls.
        ''' </summary>
        <Global.System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Image_id() As Int32
            Get
                Return Me.m_Image_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Image_id = Value
            End Set
        End Property
        Public Property Thumbnail_id() As Int32
            Get
                Return Me.m_Thumbnail_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Thumbnail_id = Value
            End Set
        End Property
        Public Property File_name() As String
            Get
                Return Me.m_File_name
            End Get
            Set(ByVal Value As String)
                Me.m_File_name = Value
            End Set
        End Property
        Public Property Photo_date() As Date
            Get
                Return Me.m_Photo_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Photo_date = Value
            End Set
        End Property
        Public Property Tag() As String
            Get
                Return Me.m_Tag
            End Get
            Set(ByVal Value As String)
                ' Free text stored as given; no length or format limit is applied here.
                Me.m_Tag = Value
            End Set
        End Property
        Public Property Memo() As String
            Get
                Return Me.m_Memo
            End Get
            Set(ByVal Value As String)
                Me.m_Memo = Value
            End Set
        End Property
        Public Property Patient_id() As Int32
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Patient_id = Value
            End Set
        End Property
        Public Property Extra_path() As String
            Get
                Return Me.m_Extra_path
            End Get
            Set(ByVal Value As String)
                ' Any string, including Nothing or an empty one, is accepted without path
                ' validation.
                Me.m_Extra_path = Value
            End Set
        End Property
        Public Property Base_id() As Int32
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Base_id = Value
            End Set
        End Property
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property
        Public Property Create_user_id() As Int32
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Create_user_id = Value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property
        Public Property Update_user_id() As Int32
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Int32)
                Me.m_Update_user_id = Value
            End Set
        End Property
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property
        ''' <summary>
        ''' Returns the same field as Image_id, so an image with id 12 reports PrimaryID 12 as well.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Image_id
            End Get
        End Property
#End Region


    End Class

End Namespace
