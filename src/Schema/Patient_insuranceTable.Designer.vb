Option Strict Off
Option Explicit On

Namespace Schema
	<System.Diagnostics.DebuggerStepThrough()> _
	Public Class Patient_insuranceTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable


        Private m_Patient_insurance_idColumn As DataColumn
        Private m_Patient_idColumn As DataColumn
        Private m_Insurance_seqColumn As DataColumn
        Private m_Insurance_noColumn As DataColumn
        Private m_Insurer_noColumn As DataColumn
        Private m_Insurer_first_nameColumn As DataColumn
        Private m_Insurer_last_nameColumn As DataColumn
        Private m_FamilyColumn As DataColumn
        Private m_RateColumn As DataColumn
        Private m_RenewalColumn As DataColumn
        Private m_ReasonColumn As DataColumn
        Private m_Delivering_noColumn As DataColumn
        Private m_Insurance_codeColumn As DataColumn
        Private m_Insurance_numColumn As DataColumn
        Private m_Special_itemColumn As DataColumn
        Private m_Qualification_dateColumn As DataColumn
        Private m_Application_start_dateColumn As DataColumn
        Private m_Application_end_dateColumn As DataColumn
        Private m_Check_dateColumn As DataColumn
        Private m_Age_kbnColumn As DataColumn
        Private m_Largemedical_idColumn As DataColumn
        Private m_Insurance_change_flgColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn
        Private m_Main_first_nameColumn As DataColumn
        Private m_Main_last_nameColumn As DataColumn
        Private m_Ins_address1Column As DataColumn
        Private m_Ins_address2Column As DataColumn
        Private m_Ins_phoneColumn As DataColumn
        Private m_Ins_titleColumn As DataColumn
        Private m_Office_address1Column As DataColumn
        Private m_Office_address2Column As DataColumn
        Private m_Office_phoneColumn As DataColumn
        Private m_Office_titleColumn As DataColumn
        Private m_Insurer_first_name_kanaColumn As DataColumn
        Private m_Insurer_last_name_kanaColumn As DataColumn

        Friend Sub New()
            MyBase.New("Patient_insuranceTable")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As Patient_insuranceRow
            Get
                Return CType(Me.Rows(index), Patient_insuranceRow)
            End Get
        End Property

        Friend ReadOnly Property Patient_insurance_idColumn() As DataColumn
            Get
                Return m_Patient_insurance_idColumn
            End Get
        End Property


        Friend ReadOnly Property Patient_idColumn() As DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property


        Friend ReadOnly Property Insurance_seqColumn() As DataColumn
            Get
                Return m_Insurance_seqColumn
            End Get
        End Property


        Friend ReadOnly Property Insurance_noColumn() As DataColumn
            Get
                Return m_Insurance_noColumn
            End Get
        End Property


        Friend ReadOnly Property Insurer_noColumn() As DataColumn
            Get
                Return m_Insurer_noColumn
            End Get
        End Property


        Friend ReadOnly Property Insurer_first_nameColumn() As DataColumn
            Get
                Return m_Insurer_first_nameColumn
            End Get
        End Property


        Friend ReadOnly Property Insurer_last_nameColumn() As DataColumn
            Get
                Return m_Insurer_last_nameColumn
            End Get
        End Property


        Friend ReadOnly Property FamilyColumn() As DataColumn
            Get
                Return m_FamilyColumn
            End Get
        End Property


        Friend ReadOnly Property RateColumn() As DataColumn
            Get
                Return m_RateColumn
            End Get
        End Property


        Friend ReadOnly Property RenewalColumn() As DataColumn
            Get
                Return m_RenewalColumn
            End Get
        End Property


        Friend ReadOnly Property ReasonColumn() As DataColumn
            Get
                Return m_ReasonColumn
            End Get
        End Property


        Friend ReadOnly Property Delivering_noColumn() As DataColumn
            Get
                Return m_Delivering_noColumn
            End Get
        End Property


        Friend ReadOnly Property Insurance_codeColumn() As DataColumn
            Get
                Return m_Insurance_codeColumn
            End Get
        End Property


        Friend ReadOnly Property Insurance_numColumn() As DataColumn
            Get
                Return m_Insurance_numColumn
            End Get
        End Property


        Friend ReadOnly Property Special_itemColumn() As DataColumn
            Get
                Return m_Special_itemColumn
            End Get
        End Property


        Friend ReadOnly Property Qualification_dateColumn() As DataColumn
            Get
                Return m_Qualification_dateColumn
            End Get
        End Property


        Friend ReadOnly Property Application_start_dateColumn() As DataColumn
            Get
                Return m_Application_start_dateColumn
            End Get
        End Property


        Friend ReadOnly Property Application_end_dateColumn() As DataColumn
            Get
                Return m_Application_end_dateColumn
            End Get
        End Property


        Friend ReadOnly Property Check_dateColumn() As DataColumn
            Get
                Return m_Check_dateColumn
            End Get
        End Property


        Friend ReadOnly Property Age_kbnColumn() As DataColumn
            Get
                Return m_Age_kbnColumn
            End Get
        End Property


        Friend ReadOnly Property Largemedical_idColumn() As DataColumn
            Get
                Return m_Largemedical_idColumn
            End Get
        End Property


        Friend ReadOnly Property Insurance_change_flgColumn() As DataColumn
            Get
                Return m_Insurance_change_flgColumn
            End Get
        End Property


        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return m_Base_idColumn
            End Get
        End Property


        Friend ReadOnly Property Create_dateColumn() As DataColumn
            Get
                Return m_Create_dateColumn
            End Get
        End Property


        Friend ReadOnly Property Create_user_idColumn() As DataColumn
            Get
                Return m_Create_user_idColumn
            End Get
        End Property


        Friend ReadOnly Property Update_dateColumn() As DataColumn
            Get
                Return m_Update_dateColumn
            End Get
        End Property


        Friend ReadOnly Property Update_user_idColumn() As DataColumn
            Get
                Return m_Update_user_idColumn
            End Get
        End Property


        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return m_Data_stateColumn
            End Get
        End Property


        Friend ReadOnly Property Main_first_nameColumn() As DataColumn
            Get
                Return m_Main_first_nameColumn
            End Get
        End Property


        Friend ReadOnly Property Main_last_nameColumn() As DataColumn
            Get
                Return m_Main_last_nameColumn
            End Get
        End Property


        Friend ReadOnly Property Ins_address1Column() As DataColumn
            Get
                Return m_Ins_address1Column
            End Get
        End Property


        Friend ReadOnly Property Ins_address2Column() As DataColumn
            Get
                Return m_Ins_address2Column
            End Get
        End Property


        Friend ReadOnly Property Ins_phoneColumn() As DataColumn
            Get
                Return m_Ins_phoneColumn
            End Get
        End Property


        Friend ReadOnly Property Ins_titleColumn() As DataColumn
            Get
                Return m_Ins_titleColumn
            End Get
        End Property


        Friend ReadOnly Property Office_address1Column() As DataColumn
            Get
                Return m_Office_address1Column
            End Get
        End Property


        Friend ReadOnly Property Office_address2Column() As DataColumn
            Get
                Return m_Office_address2Column
            End Get
        End Property


        Friend ReadOnly Property Office_phoneColumn() As DataColumn
            Get
                Return m_Office_phoneColumn
            End Get
        End Property


        Friend ReadOnly Property Office_titleColumn() As DataColumn
            Get
                Return m_Office_titleColumn
            End Get
        End Property


        Friend ReadOnly Property Insurer_first_name_kanaColumn() As DataColumn
            Get
                Return m_Insurer_first_name_kanaColumn
            End Get
        End Property


        Friend ReadOnly Property Insurer_last_name_kanaColumn() As DataColumn
            Get
                Return m_Insurer_last_name_kanaColumn
            End Get
        End Property


        Public Sub AddPatient_insuranceRow(ByVal row As Patient_insuranceRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey(ByVal patient_insurance_id As Integer) As Patient_insuranceRow
            Return CType(Me.Rows.Find(New Object() {patient_insurance_id}), Patient_insuranceRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As Patient_insuranceTable = CType(MyBase.Clone, Patient_insuranceTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New Patient_insuranceTable
        End Function

        Friend Sub InitVars()
            m_Patient_insurance_idColumn = Me.Columns("Patient_insurance_id")
            m_Patient_idColumn = Me.Columns("Patient_id")
            m_Insurance_seqColumn = Me.Columns("Insurance_seq")
            m_Insurance_noColumn = Me.Columns("Insurance_no")
            m_Insurer_noColumn = Me.Columns("Insurer_no")
            m_Insurer_first_nameColumn = Me.Columns("Insurer_first_name")
            m_Insurer_last_nameColumn = Me.Columns("Insurer_last_name")
            m_FamilyColumn = Me.Columns("Family")
            m_RateColumn = Me.Columns("Rate")
            m_RenewalColumn = Me.Columns("Renewal")
            m_ReasonColumn = Me.Columns("Reason")
            m_Delivering_noColumn = Me.Columns("Delivering_no")
            m_Insurance_codeColumn = Me.Columns("Insurance_code")
            m_Insurance_numColumn = Me.Columns("Insurance_num")
            m_Special_itemColumn = Me.Columns("Special_item")
            m_Qualification_dateColumn = Me.Columns("Qualification_date")
            m_Application_start_dateColumn = Me.Columns("Application_start_date")
            m_Application_end_dateColumn = Me.Columns("Application_end_date")
            m_Check_dateColumn = Me.Columns("Check_date")
            m_Age_kbnColumn = Me.Columns("Age_kbn")
            m_Largemedical_idColumn = Me.Columns("Largemedical_id")
            m_Insurance_change_flgColumn = Me.Columns("Insurance_change_flg")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
            m_Main_first_nameColumn = Me.Columns("Main_first_name")
            m_Main_last_nameColumn = Me.Columns("Main_last_name")
            m_Ins_address1Column = Me.Columns("Ins_address1")
            m_Ins_address2Column = Me.Columns("Ins_address2")
            m_Ins_phoneColumn = Me.Columns("Ins_phone")
            m_Ins_titleColumn = Me.Columns("Ins_title")
            m_Office_address1Column = Me.Columns("Office_address1")
            m_Office_address2Column = Me.Columns("Office_address2")
            m_Office_phoneColumn = Me.Columns("Office_phone")
            m_Office_titleColumn = Me.Columns("Office_title")
            m_Insurer_first_name_kanaColumn = Me.Columns("Insurer_first_name_kana")
            m_Insurer_last_name_kanaColumn = Me.Columns("Insurer_last_name_kana")
        End Sub

        Friend Sub InitClass()
            m_Patient_insurance_idColumn = New DataColumn("Patient_insurance_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_insurance_idColumn)
            m_Patient_insurance_idColumn.AllowDBNull = False
            m_Patient_insurance_idColumn.Caption = "Patient_insurance_id"
            m_Patient_idColumn = New DataColumn("Patient_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = False
            m_Patient_idColumn.Caption = "Patient_id"
            m_Insurance_seqColumn = New DataColumn("Insurance_seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurance_seqColumn)
            m_Insurance_seqColumn.AllowDBNull = False
            m_Insurance_seqColumn.Caption = "Insurance_seq"
            m_Insurance_noColumn = New DataColumn("Insurance_no", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurance_noColumn)
            m_Insurance_noColumn.AllowDBNull = True
            m_Insurance_noColumn.Caption = "Insurance_no"
            m_Insurer_noColumn = New DataColumn("Insurer_no", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurer_noColumn)
            m_Insurer_noColumn.AllowDBNull = True
            m_Insurer_noColumn.Caption = "Insurer_no"
            m_Insurer_first_nameColumn = New DataColumn("Insurer_first_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurer_first_nameColumn)
            m_Insurer_first_nameColumn.AllowDBNull = True
            m_Insurer_first_nameColumn.Caption = "Insurer_first_name"
            m_Insurer_last_nameColumn = New DataColumn("Insurer_last_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurer_last_nameColumn)
            m_Insurer_last_nameColumn.AllowDBNull = True
            m_Insurer_last_nameColumn.Caption = "Insurer_last_name"
            m_FamilyColumn = New DataColumn("Family", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_FamilyColumn)
            m_FamilyColumn.AllowDBNull = True
            m_FamilyColumn.Caption = "Family"
            m_RateColumn = New DataColumn("Rate", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_RateColumn)
            m_RateColumn.AllowDBNull = True
            m_RateColumn.Caption = "Rate"
            m_RenewalColumn = New DataColumn("Renewal", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_RenewalColumn)
            m_RenewalColumn.AllowDBNull = True
            m_RenewalColumn.Caption = "Renewal"
            m_ReasonColumn = New DataColumn("Reason", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_ReasonColumn)
            m_ReasonColumn.AllowDBNull = True
            m_ReasonColumn.Caption = "Reason"
            m_Delivering_noColumn = New DataColumn("Delivering_no", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Delivering_noColumn)
            m_Delivering_noColumn.AllowDBNull = True
            m_Delivering_noColumn.Caption = "Delivering_no"
            m_Insurance_codeColumn = New DataColumn("Insurance_code", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurance_codeColumn)
            m_Insurance_codeColumn.AllowDBNull = True
            m_Insurance_codeColumn.Caption = "Insurance_code"
            m_Insurance_numColumn = New DataColumn("Insurance_num", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurance_numColumn)
            m_Insurance_numColumn.AllowDBNull = True
            m_Insurance_numColumn.Caption = "Insurance_num"
            m_Special_itemColumn = New DataColumn("Special_item", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Special_itemColumn)
            m_Special_itemColumn.AllowDBNull = True
            m_Special_itemColumn.Caption = "Special_item"
            m_Qualification_dateColumn = New DataColumn("Qualification_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Qualification_dateColumn)
            m_Qualification_dateColumn.AllowDBNull = True
            m_Qualification_dateColumn.Caption = "Qualification_date"
            m_Application_start_dateColumn = New DataColumn("Application_start_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Application_start_dateColumn)
            m_Application_start_dateColumn.AllowDBNull = True
            m_Application_start_dateColumn.Caption = "Application_start_date"
            m_Application_end_dateColumn = New DataColumn("Application_end_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Application_end_dateColumn)
            m_Application_end_dateColumn.AllowDBNull = True
            m_Application_end_dateColumn.Caption = "Application_end_date"
            m_Check_dateColumn = New DataColumn("Check_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Check_dateColumn)
            m_Check_dateColumn.AllowDBNull = True
            m_Check_dateColumn.Caption = "Check_date"
            m_Age_kbnColumn = New DataColumn("Age_kbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Age_kbnColumn)
            m_Age_kbnColumn.AllowDBNull = True
            m_Age_kbnColumn.Caption = "Age_kbn"
            m_Largemedical_idColumn = New DataColumn("Largemedical_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Largemedical_idColumn)
            m_Largemedical_idColumn.AllowDBNull = True
            m_Largemedical_idColumn.Caption = "Largemedical_id"
            m_Insurance_change_flgColumn = New DataColumn("Insurance_change_flg", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurance_change_flgColumn)
            m_Insurance_change_flgColumn.AllowDBNull = True
            m_Insurance_change_flgColumn.Caption = "Insurance_change_flg"
            m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
            m_Main_first_nameColumn = New DataColumn("Main_first_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Main_first_nameColumn)
            m_Main_first_nameColumn.AllowDBNull = True
            m_Main_first_nameColumn.Caption = "Main_first_name"
            m_Main_last_nameColumn = New DataColumn("Main_last_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Main_last_nameColumn)
            m_Main_last_nameColumn.AllowDBNull = True
            m_Main_last_nameColumn.Caption = "Main_last_name"
            m_Ins_address1Column = New DataColumn("Ins_address1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Ins_address1Column)
            m_Ins_address1Column.AllowDBNull = True
            m_Ins_address1Column.Caption = "Ins_address1"
            m_Ins_address2Column = New DataColumn("Ins_address2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Ins_address2Column)
            m_Ins_address2Column.AllowDBNull = True
            m_Ins_address2Column.Caption = "Ins_address2"
            m_Ins_phoneColumn = New DataColumn("Ins_phone", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Ins_phoneColumn)
            m_Ins_phoneColumn.AllowDBNull = True
            m_Ins_phoneColumn.Caption = "Ins_phone"
            m_Ins_titleColumn = New DataColumn("Ins_title", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Ins_titleColumn)
            m_Ins_titleColumn.AllowDBNull = True
            m_Ins_titleColumn.Caption = "Ins_title"
            m_Office_address1Column = New DataColumn("Office_address1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Office_address1Column)
            m_Office_address1Column.AllowDBNull = True
            m_Office_address1Column.Caption = "Office_address1"
            m_Office_address2Column = New DataColumn("Office_address2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Office_address2Column)
            m_Office_address2Column.AllowDBNull = True
            m_Office_address2Column.Caption = "Office_address2"
            m_Office_phoneColumn = New DataColumn("Office_phone", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Office_phoneColumn)
            m_Office_phoneColumn.AllowDBNull = True
            m_Office_phoneColumn.Caption = "Office_phone"
            m_Office_titleColumn = New DataColumn("Office_title", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Office_titleColumn)
            m_Office_titleColumn.AllowDBNull = True
            m_Office_titleColumn.Caption = "Office_title"
            m_Insurer_first_name_kanaColumn = New DataColumn("Insurer_first_name_kana", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurer_first_name_kanaColumn)
            m_Insurer_first_name_kanaColumn.AllowDBNull = True
            m_Insurer_first_name_kanaColumn.Caption = "Insurer_first_name_kana"
            m_Insurer_last_name_kanaColumn = New DataColumn("Insurer_last_name_kana", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurer_last_name_kanaColumn)
            m_Insurer_last_name_kanaColumn.AllowDBNull = True
            m_Insurer_last_name_kanaColumn.Caption = "Insurer_last_name_kana"

        End Sub

        Public Function NewPatient_insuranceRow() As Patient_insuranceRow
            Return CType(Me.NewRow, Patient_insuranceRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New Patient_insuranceRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Patient_insuranceRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
        End Sub

        Public Sub RemovePatient_insuranceRow(ByVal row As Patient_insuranceRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddPatient_insuranceRow() As Patient_insuranceRow
            Dim rowPatient_insuranceRow As Patient_insuranceRow = CType(Me.NewRow, Patient_insuranceRow)
            rowPatient_insuranceRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowPatient_insuranceRow)

            Return rowPatient_insuranceRow
        End Function

    End Class

End Namespace
