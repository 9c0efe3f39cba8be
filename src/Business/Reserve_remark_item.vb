' Holds one remark item definition (its caption, item type, ordering, height, links to a treatment
' and an action, and audit fields) on top of the inherited model class. Instances are created
' empty, copied from a Reserve_remark_itemRow, or filled from positional arguments. Only the empty
' path runs InitializeClass.
Namespace Business
    ' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
    ' force regeneration of this file, delete it.
    ' The following class inherits the base definition with all the basic code.
    ' You can add your business logic into this class below.

    Public Class Reserve_remark_item
        Inherits FENDAZA.Models.Reserve_remark_item


        ''' <summary>
        ''' The base constructor runs implicitly, then InitializeClass, which only this overload
        ''' calls.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Copies each row property in turn; if any read throws, no object is produced.
        ''' InitializeClass is skipped here.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Reserve_remark_itemRow)
            Me.Item_id = row.Item_id
            Me.Caption = row.Caption
            Me.Itemtype = row.Itemtype
            Me.Expire_date = row.Expire_date
            Me.Seq = row.Seq
            Me.Height = row.Height
            Me.Treatment_id = row.Treatment_id
            Me.Actions_id = row.Actions_id
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

        End Sub

        ''' <summary>
        ''' Parameters share their names with the properties, apart from the lower-case caption. VB
        ''' ignores case, so each parameter hides its property and only the Me. prefix on the left
        ''' side reaches the property.
        ''' </summary>
        Public Sub New(ByVal Item_id As Integer, _
                       ByVal caption As String, _
                       ByVal Itemtype As FENDAZA.Common.Enums.ItemTypeEnum, _
                       ByVal Expire_date As Date, _
                       ByVal Seq As Integer, _
                       ByVal Height As Integer, _
                       ByVal Treatment_id As Integer, _
                       ByVal Actions_id As Integer, _
                       ByVal Base_id As Integer, _
                       ByVal Create_date As Date, _
                       ByVal Create_user_id As Integer, _
                       ByVal Update_date As Date, _
                       ByVal Update_user_id As Integer, _
                       ByVal Data_state As FENDAZA.Common.Enums.DataState)

            ' Removing Me. from any of these lines would assign a parameter to itself and leave
            ' that property at its default.
            Me.Item_id = Item_id
            Me.Caption = caption
            ' Itemtype takes the typed enum, so a stored integer must be converted before it is
            ' passed in.
            Me.Itemtype = Itemtype
            Me.Expire_date = Expire_date
            Me.Seq = Seq
            Me.Height = Height
            Me.Treatment_id = Treatment_id
            Me.Actions_id = Actions_id
            Me.Base_id = Base_id
            Me.Create_date = Create_date
            Me.Create_user_id = Create_user_id
            Me.Update_date = Update_date
            Me.Update_user_id = Update_user_id
            Me.Data_state = Data_state

        End Sub

        ''' <summary>
        ''' Empty hook run only for objects built through the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
