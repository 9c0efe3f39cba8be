Namespace Columns
''' <summary>
''' Holds the column names of one table as shared strings. Every class in this file has the same
''' shape: one private field per column, and a read-only property that returns it. Each property
''' name is the same as the string it returns. A new column needs both parts, spelled alike.
''' </summary>
Public NotInheritable Class Web_input_type_master
  ''' <summary>
  ''' Private and empty, so no instance can be made. Together with NotInheritable, this leaves the
  ''' class only as a holder for shared members.
  ''' </summary>
  Private Sub New()

  End Sub
  'INPUT_TYPE_ID NUMBER(10,0)
  Private Shared m_Input_type_id As String = "Input_type_id"
  'INPUT_TYPE_CODE VARCHAR2(6 CHAR)
  Private Shared m_Input_type_code As String = "Input_type_code"
  'INPUT_TYPE_NAME VARCHAR2(200 CHAR)
  Private Shared m_Input_type_name As String = "Input_type_name"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  'DATA_STATE CHAR(1)
  Private Shared m_Data_state As String = "Data_state"
  ''' <summary> INPUT_TYPE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Input_type_id() As String
    Get
      ' NUMBER(10,0) holds whole numbers up to 9,999,999,999, which is above Int32.MaxValue
      ' (2,147,483,647). A value from any column noted this way fits a Long but not always an
      ' Integer. The string capitalises only its first letter, while the column named above is all
      ' upper case. It is assigned only in its declaration and never changed, so every caller gets
      ' exactly this text.
      Return m_Input_type_id
    End Get
  End Property
  ''' <summary> INPUT_TYPE_CODE VARCHAR2(6 CHAR) </summary>
  Public Shared ReadOnly Property Input_type_code() As String
    Get
      Return m_Input_type_code
    End Get
  End Property
  ''' <summary> INPUT_TYPE_NAME VARCHAR2(200 CHAR) </summary>
  Public Shared ReadOnly Property Input_type_name() As String
    Get
      ' The CHAR qualifier makes the 200 limit count characters rather than bytes.
      Return m_Input_type_name
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      ' All sixteen classes declare their own "Base_id", "Create_date", "Create_user_id",
      ' "Update_date" and "Update_user_id" fields with the same strings. Renaming one of these
      ' columns means editing every class, because changing one copy leaves the others as they
      ' were.
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      ' An Oracle DATE carries a time of day to the second as well as the day. An equality test
      ' against a midnight value therefore matches only rows whose stored time is also midnight.
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  ''' <summary> DATA_STATE CHAR(1) </summary>
  Public Shared ReadOnly Property Data_state() As String
    Get
      ' Twelve classes have this Data_state member. Web_interview_question_line,
      ' Web_interview_question_header, Web_interview_answer_header and Web_interview_answer_line
      ' do not, so code that adds a Data_state condition for every table cannot take the name from
      ' those four.
      Return m_Data_state
    End Get
  End Property

End Class

''' <summary>
''' Has no Data_state member, unlike Web_input_type_master.
''' </summary>
Public NotInheritable Class Web_interview_question_line
  Private Sub New()

  End Sub
  'QUESTION_LINE_ID NUMBER(10,0)
  Private Shared m_Question_line_id As String = "Question_line_id"
  'QUESTION_HEADER_ID NUMBER(10,0)
  Private Shared m_Question_header_id As String = "Question_header_id"
  'VERSION_ID NUMBER(10,0)
  Private Shared m_Version_id As String = "Version_id"
  'QUESTION_TYPE_ID NUMBER(10,0)
  Private Shared m_Question_type_id As String = "Question_type_id"
  'QUESTION_NAME VARCHAR2(300)
  Private Shared m_Question_name As String = "Question_name"
  'SEQ NUMBER(3,0)
  Private Shared m_Seq As String = "Seq"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  ''' <summary> QUESTION_LINE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Question_line_id() As String
    Get
      Return m_Question_line_id
    End Get
  End Property
  ''' <summary> QUESTION_HEADER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Question_header_id() As String
    Get
      Return m_Question_header_id
    End Get
  End Property
  ''' <summary> VERSION_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Version_id() As String
    Get
      Return m_Version_id
    End Get
  End Property
  ''' <summary> QUESTION_TYPE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Question_type_id() As String
    Get
      Return m_Question_type_id
    End Get
  End Property
  ''' <summary> QUESTION_NAME VARCHAR2(300) </summary>
  Public Shared ReadOnly Property Question_name() As String
    Get
      ' Declared without the CHAR qualifier, unlike most text columns here, so the 300 limit
      ' follows the database's default length semantics. If those count bytes, multi-byte text
      ' holds fewer than 300 characters.
      Return m_Question_name
    End Get
  End Property
  ''' <summary> SEQ NUMBER(3,0) </summary>
  Public Shared ReadOnly Property Seq() As String
    Get
      ' NUMBER(3,0) holds whole numbers from -999 to 999.
      Return m_Seq
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property

End Class

Public NotInheritable Class Wrdtbl_j1_123
  Private Sub New()

  End Sub
  'WRD_WRD_CODE1 VARCHAR2(4 CHAR)
  Private Shared m_Wrd_wrd_code1 As String = "Wrd_wrd_code1"
  'WRD_WRD_CODE2 VARCHAR2(4 CHAR)
  Private Shared m_Wrd_wrd_code2 As String = "Wrd_wrd_code2"
  'WRD_WRD_CODE3 VARCHAR2(4 CHAR)
  Private Shared m_Wrd_wrd_code3 As String = "Wrd_wrd_code3"
  'WRD_WRD_CODE VARCHAR2(12 CHAR)
  Private Shared m_Wrd_wrd_code As String = "Wrd_wrd_code"
  'WRD_NAME NVARCHAR2(62)
  Private Shared m_Wrd_name As String = "Wrd_name"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  'DATA_STATE CHAR(1)
  Private Shared m_Data_state As String = "Data_state"
  ''' <summary> WRD_WRD_CODE1 VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Wrd_wrd_code1() As String
    Get
      Return m_Wrd_wrd_code1
    End Get
  End Property
  ''' <summary> WRD_WRD_CODE2 VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Wrd_wrd_code2() As String
    Get
      Return m_Wrd_wrd_code2
    End Get
  End Property
  ''' <summary> WRD_WRD_CODE3 VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Wrd_wrd_code3() As String
    Get
      Return m_Wrd_wrd_code3
    End Get
  End Property
  ''' <summary> WRD_WRD_CODE VARCHAR2(12 CHAR) </summary>
  Public Shared ReadOnly Property Wrd_wrd_code() As String
    Get
      ' Its width of 12 characters equals the three 4-character code columns above taken together
      ' (3 × 4 = 12).
      Return m_Wrd_wrd_code
    End Get
  End Property
  ''' <summary> WRD_NAME NVARCHAR2(62) </summary>
  Public Shared ReadOnly Property Wrd_name() As String
    Get
      ' NVARCHAR2 lengths are given in characters, not bytes.
      Return m_Wrd_name
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  ''' <summary> DATA_STATE CHAR(1) </summary>
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

Public NotInheritable Class Web_select_value_master
  Private Sub New()

  End Sub
  'SELECT_VALUE_ID NUMBER(10,0)
  Private Shared m_Select_value_id As String = "Select_value_id"
  'QUESTION_TYPE_ID NUMBER(10,0)
  Private Shared m_Question_type_id As String = "Question_type_id"
  'QUESTION_LINE_ID NUMBER(10,0)
  Private Shared m_Question_line_id As String = "Question_line_id"
  'SELECT_VALUE_NAME VARCHAR2(200)
  Private Shared m_Select_value_name As String = "Select_value_name"
  'SEQ NUMBER(3,0)
  Private Shared m_Seq As String = "Seq"
  'PATIENT_TABLE_VALUE VARCHAR2(100 CHAR)
  Private Shared m_Patient_table_value As String = "Patient_table_value"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  'DATA_STATE CHAR(1)
  Private Shared m_Data_state As String = "Data_state"
  ''' <summary> SELECT_VALUE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Select_value_id() As String
    Get
      Return m_Select_value_id
    End Get
  End Property
  ''' <summary> QUESTION_TYPE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Question_type_id() As String
    Get
      Return m_Question_type_id
    End Get
  End Property
  ''' <summary> QUESTION_LINE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Question_line_id() As String
    Get
      Return m_Question_line_id
    End Get
  End Property
  ''' <summary> SELECT_VALUE_NAME VARCHAR2(200) </summary>
  Public Shared ReadOnly Property Select_value_name() As String
    Get
      Return m_Select_value_name
    End Get
  End Property
  ''' <summary> SEQ NUMBER(3,0) </summary>
  Public Shared ReadOnly Property Seq() As String
    Get
      Return m_Seq
    End Get
  End Property
  ''' <summary> PATIENT_TABLE_VALUE VARCHAR2(100 CHAR) </summary>
  Public Shared ReadOnly Property Patient_table_value() As String
    Get
      Return m_Patient_table_value
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  ''' <summary> DATA_STATE CHAR(1) </summary>
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

Public NotInheritable Class Yakgrp
  Private Sub New()

  End Sub
  'YAK_GRP_CODE VARCHAR2(2 CHAR)
  Private Shared m_Yak_grp_code As String = "Yak_grp_code"
  'YAK_TOROKU_CODE VARCHAR2(4 CHAR)
  Private Shared m_Yak_toroku_code As String = "Yak_toroku_code"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  'DATA_STATE CHAR(1)
  Private Shared m_Data_state As String = "Data_state"
  ''' <summary> YAK_GRP_CODE VARCHAR2(2 CHAR) </summary>
  Public Shared ReadOnly Property Yak_grp_code() As String
    Get
      Return m_Yak_grp_code
    End Get
  End Property
  ''' <summary> YAK_TOROKU_CODE VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Yak_toroku_code() As String
    Get
      Return m_Yak_toroku_code
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  ''' <summary> DATA_STATE CHAR(1) </summary>
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

Public NotInheritable Class Yakka_drug_name_link
  Private Sub New()

  End Sub
  'YAKKAKIZYUN_CODE VARCHAR2(8 CHAR)
  Private Shared m_Yakkakizyun_code As String = "Yakkakizyun_code"
  'DRUG_NAME_CODE VARCHAR2(6 CHAR)
  Private Shared m_Drug_name_code As String = "Drug_name_code"
  'START_DATE DATE
  Private Shared m_Start_date As String = "Start_date"
  'END_DATE DATE
  Private Shared m_End_date As String = "End_date"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  'DATA_STATE CHAR(1)
  Private Shared m_Data_state As String = "Data_state"
  ''' <summary> YAKKAKIZYUN_CODE VARCHAR2(8 CHAR) </summary>
  Public Shared ReadOnly Property Yakkakizyun_code() As String
    Get
      Return m_Yakkakizyun_code
    End Get
  End Property
  ''' <summary> DRUG_NAME_CODE VARCHAR2(6 CHAR) </summary>
  Public Shared ReadOnly Property Drug_name_code() As String
    Get
      Return m_Drug_name_code
    End Get
  End Property
  ''' <summary> START_DATE DATE </summary>
  Public Shared ReadOnly Property Start_date() As String
    Get
      Return m_Start_date
    End Get
  End Property
  ''' <summary> END_DATE DATE </summary>
  Public Shared ReadOnly Property End_date() As String
    Get
      Return m_End_date
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  ''' <summary> DATA_STATE CHAR(1) </summary>
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

''' <summary>
''' Has no Data_state member. Patient_id returns the same string as in Treatmentcheck and
''' Visit_history_common, but each class keeps its own copy.
''' </summary>
Public NotInheritable Class Web_interview_answer_header
  Private Sub New()

  End Sub
  'ANSWER_HEADER_ID NUMBER(10,0)
  Private Shared m_Answer_header_id As String = "Answer_header_id"
  'QUESTION_HEADER_ID NUMBER(10,0)
  Private Shared m_Question_header_id As String = "Question_header_id"
  'VERSION_ID NUMBER(10,0)
  Private Shared m_Version_id As String = "Version_id"
  'PATIENT_ID NUMBER(10,0)
  Private Shared m_Patient_id As String = "Patient_id"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  ''' <summary> ANSWER_HEADER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Answer_header_id() As String
    Get
      Return m_Answer_header_id
    End Get
  End Property
  ''' <summary> QUESTION_HEADER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Question_header_id() As String
    Get
      Return m_Question_header_id
    End Get
  End Property
  ''' <summary> VERSION_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Version_id() As String
    Get
      Return m_Version_id
    End Get
  End Property
  ''' <summary> PATIENT_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Patient_id() As String
    Get
      Return m_Patient_id
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property

End Class

''' <summary>
''' Has no Data_state member.
''' </summary>
Public NotInheritable Class Web_interview_answer_line
  Private Sub New()

  End Sub
  'ANSWER_LINE_ID NUMBER(10,0)
  Private Shared m_Answer_line_id As String = "Answer_line_id"
  'ANSWER_HEADER_ID NUMBER(10,0)
  Private Shared m_Answer_header_id As String = "Answer_header_id"
  'QUESTION_TYPE_ID NUMBER(10,0)
  Private Shared m_Question_type_id As String = "Question_type_id"
  'ANSWER_CONTENT NVARCHAR2(1500)
  Private Shared m_Answer_content As String = "Answer_content"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  ''' <summary> ANSWER_LINE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Answer_line_id() As String
    Get
      Return m_Answer_line_id
    End Get
  End Property
  ''' <summary> ANSWER_HEADER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Answer_header_id() As String
    Get
      Return m_Answer_header_id
    End Get
  End Property
  ''' <summary> QUESTION_TYPE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Question_type_id() As String
    Get
      Return m_Question_type_id
    End Get
  End Property
  ''' <summary> ANSWER_CONTENT NVARCHAR2(1500) </summary>
  Public Shared ReadOnly Property Answer_content() As String
    Get
      ' Up to 1500 characters. This and the Remarks of Web_interview_question_header, both
      ' NVARCHAR2(1500), are the widest text columns noted in this file.
      Return m_Answer_content
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property

End Class

''' <summary>
''' The exam columns repeat one set of four for each of blood, ns, ecg, xp and ct: reservation date,
''' reservation time, bring date and check staff id. That is 5 × 4 = 20 columns. Another exam kind
''' would need the same four fields and four properties in this pattern.
''' </summary>
Public NotInheritable Class Treatmentcheck
  Private Sub New()

  End Sub
  'TREATMENTCHECK_ID NUMBER(10,0)
  Private Shared m_Treatmentcheck_id As String = "Treatmentcheck_id"
  'PATIENT_ID NUMBER(10,0)
  Private Shared m_Patient_id As String = "Patient_id"
  'RESERVATION_DATE DATE
  Private Shared m_Reservation_date As String = "Reservation_date"
  'RESERVATION_TIME VARCHAR2(4 CHAR)
  Private Shared m_Reservation_time As String = "Reservation_time"
  'CHECK_DATE DATE
  Private Shared m_Check_date As String = "Check_date"
  'CHECK_STAFF_ID NUMBER(10,0)
  Private Shared m_Check_staff_id As String = "Check_staff_id"
  'REMARKS_PAYMENT VARCHAR2(100 CHAR)
  Private Shared m_Remarks_payment As String = "Remarks_payment"
  'EXAM_BLOOD_RESERVATION_DATE DATE
  Private Shared m_Exam_blood_reservation_date As String = "Exam_blood_reservation_date"
  'EXAM_BLOOD_RESERVATION_TIME VARCHAR2(4 CHAR)
  Private Shared m_Exam_blood_reservation_time As String = "Exam_blood_reservation_time"
  'EXAM_BLOOD_BRING_DATE DATE
  Private Shared m_Exam_blood_bring_date As String = "Exam_blood_bring_date"
  'EXAM_BLOOD_CHECK_STAFF_ID NUMBER(10,0)
  Private Shared m_Exam_blood_check_staff_id As String = "Exam_blood_check_staff_id"
  'EXAM_NS_RESERVATION_DATE DATE
  Private Shared m_Exam_ns_reservation_date As String = "Exam_ns_reservation_date"
  'EXAM_NS_RESERVATION_TIME VARCHAR2(4 CHAR)
  Private Shared m_Exam_ns_reservation_time As String = "Exam_ns_reservation_time"
  'EXAM_NS_BRING_DATE DATE
  Private Shared m_Exam_ns_bring_date As String = "Exam_ns_bring_date"
  'EXAM_NS_CHECK_STAFF_ID NUMBER(10,0)
  Private Shared m_Exam_ns_check_staff_id As String = "Exam_ns_check_staff_id"
  'EXAM_ECG_RESERVATION_DATE DATE
  Private Shared m_Exam_ecg_reservation_date As String = "Exam_ecg_reservation_date"
  'EXAM_ECG_RESERVATION_TIME VARCHAR2(4 CHAR)
  Private Shared m_Exam_ecg_reservation_time As String = "Exam_ecg_reservation_time"
  'EXAM_ECG_BRING_DATE DATE
  Private Shared m_Exam_ecg_bring_date As String = "Exam_ecg_bring_date"
  'EXAM_ECG_CHECK_STAFF_ID NUMBER(10,0)
  Private Shared m_Exam_ecg_check_staff_id As String = "Exam_ecg_check_staff_id"
  'EXAM_XP_RESERVATION_DATE DATE
  Private Shared m_Exam_xp_reservation_date As String = "Exam_xp_reservation_date"
  'EXAM_XP_RESERVATION_TIME VARCHAR2(4 CHAR)
  Private Shared m_Exam_xp_reservation_time As String = "Exam_xp_reservation_time"
  'EXAM_XP_BRING_DATE DATE
  Private Shared m_Exam_xp_bring_date As String = "Exam_xp_bring_date"
  'EXAM_XP_CHECK_STAFF_ID NUMBER(10,0)
  Private Shared m_Exam_xp_check_staff_id As String = "Exam_xp_check_staff_id"
  'EXAM_CT_RESERVATION_DATE DATE
  Private Shared m_Exam_ct_reservation_date As String = "Exam_ct_reservation_date"
  'EXAM_CT_RESERVATION_TIME VARCHAR2(4 CHAR)
  Private Shared m_Exam_ct_reservation_time As String = "Exam_ct_reservation_time"
  'EXAM_CT_BRING_DATE DATE
  Private Shared m_Exam_ct_bring_date As String = "Exam_ct_bring_date"
  'EXAM_CT_CHECK_STAFF_ID NUMBER(10,0)
  Private Shared m_Exam_ct_check_staff_id As String = "Exam_ct_check_staff_id"
  'MODEL_REQUESTED_DATE DATE
  Private Shared m_Model_requested_date As String = "Model_requested_date"
  'MODEL_ESTIMATED_ARRIVAL_DATE DATE
  Private Shared m_Model_estimated_arrival_date As String = "Model_estimated_arrival_date"
  'MODEL_ARRIVAL_DATE DATE
  Private Shared m_Model_arrival_date As String = "Model_arrival_date"
  'MODEL_CREATE_DATE DATE
  Private Shared m_Model_create_date As String = "Model_create_date"
  'MODEL_KOREA_REQUESTED_DATE DATE
  Private Shared m_Model_korea_requested_date As String = "Model_korea_requested_date"
  'MODEL_ARRIVAL_DATE_2 DATE
  Private Shared m_Model_arrival_date_2 As String = "Model_arrival_date_2"
  'REMARKS VARCHAR2(100 CHAR)
  Private Shared m_Remarks As String = "Remarks"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  'DATA_STATE CHAR(1)
  Private Shared m_Data_state As String = "Data_state"
  ''' <summary> TREATMENTCHECK_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Treatmentcheck_id() As String
    Get
      Return m_Treatmentcheck_id
    End Get
  End Property
  ''' <summary> PATIENT_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Patient_id() As String
    Get
      Return m_Patient_id
    End Get
  End Property
  ''' <summary> RESERVATION_DATE DATE </summary>
  Public Shared ReadOnly Property Reservation_date() As String
    Get
      Return m_Reservation_date
    End Get
  End Property
  ''' <summary> RESERVATION_TIME VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Reservation_time() As String
    Get
      ' The time is text of at most 4 characters, kept apart from the DATE column. The database
      ' therefore sorts and compares it as a string, and values order correctly only when they
      ' share one fixed width.
      Return m_Reservation_time
    End Get
  End Property
  ''' <summary> CHECK_DATE DATE </summary>
  Public Shared ReadOnly Property Check_date() As String
    Get
      Return m_Check_date
    End Get
  End Property
  ''' <summary> CHECK_STAFF_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Check_staff_id() As String
    Get
      Return m_Check_staff_id
    End Get
  End Property
  ''' <summary> REMARKS_PAYMENT VARCHAR2(100 CHAR) </summary>
  Public Shared ReadOnly Property Remarks_payment() As String
    Get
      Return m_Remarks_payment
    End Get
  End Property
  ''' <summary> EXAM_BLOOD_RESERVATION_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_blood_reservation_date() As String
    Get
      Return m_Exam_blood_reservation_date
    End Get
  End Property
  ''' <summary> EXAM_BLOOD_RESERVATION_TIME VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Exam_blood_reservation_time() As String
    Get
      Return m_Exam_blood_reservation_time
    End Get
  End Property
  ''' <summary> EXAM_BLOOD_BRING_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_blood_bring_date() As String
    Get
      Return m_Exam_blood_bring_date
    End Get
  End Property
  ''' <summary> EXAM_BLOOD_CHECK_STAFF_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Exam_blood_check_staff_id() As String
    Get
      Return m_Exam_blood_check_staff_id
    End Get
  End Property
  ''' <summary> EXAM_NS_RESERVATION_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_ns_reservation_date() As String
    Get
      Return m_Exam_ns_reservation_date
    End Get
  End Property
  ''' <summary> EXAM_NS_RESERVATION_TIME VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Exam_ns_reservation_time() As String
    Get
      Return m_Exam_ns_reservation_time
    End Get
  End Property
  ''' <summary> EXAM_NS_BRING_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_ns_bring_date() As String
    Get
      Return m_Exam_ns_bring_date
    End Get
  End Property
  ''' <summary> EXAM_NS_CHECK_STAFF_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Exam_ns_check_staff_id() As String
    Get
      Return m_Exam_ns_check_staff_id
    End Get
  End Property
  ''' <summary> EXAM_ECG_RESERVATION_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_ecg_reservation_date() As String
    Get
      Return m_Exam_ecg_reservation_date
    End Get
  End Property
  ''' <summary> EXAM_ECG_RESERVATION_TIME VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Exam_ecg_reservation_time() As String
    Get
      Return m_Exam_ecg_reservation_time
    End Get
  End Property
  ''' <summary> EXAM_ECG_BRING_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_ecg_bring_date() As String
    Get
      Return m_Exam_ecg_bring_date
    End Get
  End Property
  ''' <summary> EXAM_ECG_CHECK_STAFF_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Exam_ecg_check_staff_id() As String
    Get
      Return m_Exam_ecg_check_staff_id
    End Get
  End Property
  ''' <summary> EXAM_XP_RESERVATION_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_xp_reservation_date() As String
    Get
      Return m_Exam_xp_reservation_date
    End Get
  End Property
  ''' <summary> EXAM_XP_RESERVATION_TIME VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Exam_xp_reservation_time() As String
    Get
      Return m_Exam_xp_reservation_time
    End Get
  End Property
  ''' <summary> EXAM_XP_BRING_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_xp_bring_date() As String
    Get
      Return m_Exam_xp_bring_date
    End Get
  End Property
  ''' <summary> EXAM_XP_CHECK_STAFF_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Exam_xp_check_staff_id() As String
    Get
      Return m_Exam_xp_check_staff_id
    End Get
  End Property
  ''' <summary> EXAM_CT_RESERVATION_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_ct_reservation_date() As String
    Get
      Return m_Exam_ct_reservation_date
    End Get
  End Property
  ''' <summary> EXAM_CT_RESERVATION_TIME VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Exam_ct_reservation_time() As String
    Get
      Return m_Exam_ct_reservation_time
    End Get
  End Property
  ''' <summary> EXAM_CT_BRING_DATE DATE </summary>
  Public Shared ReadOnly Property Exam_ct_bring_date() As String
    Get
      Return m_Exam_ct_bring_date
    End Get
  End Property
  ''' <summary> EXAM_CT_CHECK_STAFF_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Exam_ct_check_staff_id() As String
    Get
      Return m_Exam_ct_check_staff_id
    End Get
  End Property
  ''' <summary> MODEL_REQUESTED_DATE DATE </summary>
  Public Shared ReadOnly Property Model_requested_date() As String
    Get
      Return m_Model_requested_date
    End Get
  End Property
  ''' <summary> MODEL_ESTIMATED_ARRIVAL_DATE DATE </summary>
  Public Shared ReadOnly Property Model_estimated_arrival_date() As String
    Get
      Return m_Model_estimated_arrival_date
    End Get
  End Property
  ''' <summary> MODEL_ARRIVAL_DATE DATE </summary>
  Public Shared ReadOnly Property Model_arrival_date() As String
    Get
      Return m_Model_arrival_date
    End Get
  End Property
  ''' <summary> MODEL_CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Model_create_date() As String
    Get
      Return m_Model_create_date
    End Get
  End Property
  ''' <summary> MODEL_KOREA_REQUESTED_DATE DATE </summary>
  Public Shared ReadOnly Property Model_korea_requested_date() As String
    Get
      Return m_Model_korea_requested_date
    End Get
  End Property
  ''' <summary> MODEL_ARRIVAL_DATE_2 DATE </summary>
  Public Shared ReadOnly Property Model_arrival_date_2() As String
    Get
      Return m_Model_arrival_date_2
    End Get
  End Property
  ''' <summary> REMARKS VARCHAR2(100 CHAR) </summary>
  Public Shared ReadOnly Property Remarks() As String
    Get
      Return m_Remarks
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  ''' <summary> DATA_STATE CHAR(1) </summary>
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

Public NotInheritable Class Visit_history_common
  Private Sub New()

  End Sub
  'VISIT_HISTORY_ID NUMBER(10,0)
  Private Shared m_Visit_history_id As String = "Visit_history_id"
  'PATIENT_ID NUMBER(10,0)
  Private Shared m_Patient_id As String = "Patient_id"
  'VISIT_DATE DATE
  Private Shared m_Visit_date As String = "Visit_date"
  'VISIT_TIME VARCHAR2(4 CHAR)
  Private Shared m_Visit_time As String = "Visit_time"
  'ACCOUNT_ID NUMBER(10,0)
  Private Shared m_Account_id As String = "Account_id"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  'DATA_STATE CHAR(1)
  Private Shared m_Data_state As String = "Data_state"
  ''' <summary> VISIT_HISTORY_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Visit_history_id() As String
    Get
      Return m_Visit_history_id
    End Get
  End Property
  ''' <summary> PATIENT_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Patient_id() As String
    Get
      Return m_Patient_id
    End Get
  End Property
  ''' <summary> VISIT_DATE DATE </summary>
  Public Shared ReadOnly Property Visit_date() As String
    Get
      Return m_Visit_date
    End Get
  End Property
  ''' <summary> VISIT_TIME VARCHAR2(4 CHAR) </summary>
  Public Shared ReadOnly Property Visit_time() As String
    Get
      ' Like Reservation_time in Treatmentcheck, this is a 4-character text value kept apart from
      ' Visit_date, so it compares as a string.
      Return m_Visit_time
    End Get
  End Property
  ''' <summary> ACCOUNT_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Account_id() As String
    Get
      Return m_Account_id
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  ''' <summary> DATA_STATE CHAR(1) </summary>
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

Public NotInheritable Class Treatmentcheck_line
  Private Sub New()

  End Sub
  'TREATMENTCHECK_LINE_ID NUMBER(10,0)
  Private Shared m_Treatmentcheck_line_id As String = "Treatmentcheck_line_id"
  'TREATMENTCHECK_ID NUMBER(10,0)
  Private Shared m_Treatmentcheck_id As String = "Treatmentcheck_id"
  'TREATMENTCHECK_ITEM_KBN VARCHAR2(6 CHAR)
  Private Shared m_Treatmentcheck_item_kbn As String = "Treatmentcheck_item_kbn"
  'TREATMENT_ID NUMBER(10,0)
  Private Shared m_Treatment_id As String = "Treatment_id"
  'COURSE_ID NUMBER(10,0)
  Private Shared m_Course_id As String = "Course_id"
  'GOODS_ID NUMBER(10,0)
  Private Shared m_Goods_id As String = "Goods_id"
  'ACTIONS_ID NUMBER(10,0)
  Private Shared m_Actions_id As String = "Actions_id"
  'QUANTITY NUMBER(10,0)
  Private Shared m_Quantity As String = "Quantity"
  'AMOUNT NUMBER(13,2)
  Private Shared m_Amount As String = "Amount"
  'NO_TAX_FLAG CHAR(1 CHAR)
  Private Shared m_No_tax_flag As String = "No_tax_flag"
  'COURSE_ACCOUNT_KBN CHAR(1)
  Private Shared m_Course_account_kbn As String = "Course_account_kbn"
  'AMOUNT_BEFORE NUMBER(13,2)
  Private Shared m_Amount_before As String = "Amount_before"
  'DISCOUNT_RATE NUMBER(5,2)
  Private Shared m_Discount_rate As String = "Discount_rate"
  'DISCOUNT_AMOUNT NUMBER(13,2)
  Private Shared m_Discount_amount As String = "Discount_amount"
  'AMOUNT_OTHER NUMBER(13,2)
  Private Shared m_Amount_other As String = "Amount_other"
  'STAFF1_ID NUMBER(10,0)
  Private Shared m_Staff1_id As String = "Staff1_id"
  'STAFF2_ID NUMBER(10,0)
  Private Shared m_Staff2_id As String = "Staff2_id"
  'SEQ NUMBER(5,0)
  Private Shared m_Seq As String = "Seq"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  'DATA_STATE CHAR(1)
  Private Shared m_Data_state As String = "Data_state"
  ''' <summary> TREATMENTCHECK_LINE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Treatmentcheck_line_id() As String
    Get
      Return m_Treatmentcheck_line_id
    End Get
  End Property
  ''' <summary> TREATMENTCHECK_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Treatmentcheck_id() As String
    Get
      Return m_Treatmentcheck_id
    End Get
  End Property
  ''' <summary> TREATMENTCHECK_ITEM_KBN VARCHAR2(6 CHAR) </summary>
  Public Shared ReadOnly Property Treatmentcheck_item_kbn() As String
    Get
      Return m_Treatmentcheck_item_kbn
    End Get
  End Property
  ''' <summary> TREATMENT_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Treatment_id() As String
    Get
      Return m_Treatment_id
    End Get
  End Property
  ''' <summary> COURSE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Course_id() As String
    Get
      Return m_Course_id
    End Get
  End Property
  ''' <summary> GOODS_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Goods_id() As String
    Get
      Return m_Goods_id
    End Get
  End Property
  ''' <summary> ACTIONS_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Actions_id() As String
    Get
      Return m_Actions_id
    End Get
  End Property
  ''' <summary> QUANTITY NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Quantity() As String
    Get
      Return m_Quantity
    End Get
  End Property
  ''' <summary> AMOUNT NUMBER(13,2) </summary>
  Public Shared ReadOnly Property Amount() As String
    Get
      ' NUMBER(13,2) keeps 11 digits before the point and 2 after, so the largest value is
      ' 99,999,999,999.99. Decimal holds every such value exactly, but Double cannot hold amounts
      ' like 0.10 exactly.
      Return m_Amount
    End Get
  End Property
  ''' <summary> NO_TAX_FLAG CHAR(1 CHAR) </summary>
  Public Shared ReadOnly Property No_tax_flag() As String
    Get
      Return m_No_tax_flag
    End Get
  End Property
  ''' <summary> COURSE_ACCOUNT_KBN CHAR(1) </summary>
  Public Shared ReadOnly Property Course_account_kbn() As String
    Get
      Return m_Course_account_kbn
    End Get
  End Property
  ''' <summary> AMOUNT_BEFORE NUMBER(13,2) </summary>
  Public Shared ReadOnly Property Amount_before() As String
    Get
      Return m_Amount_before
    End Get
  End Property
  ''' <summary> DISCOUNT_RATE NUMBER(5,2) </summary>
  Public Shared ReadOnly Property Discount_rate() As String
    Get
      ' NUMBER(5,2) allows at most 999.99, with two decimal places.
      Return m_Discount_rate
    End Get
  End Property
  ''' <summary> DISCOUNT_AMOUNT NUMBER(13,2) </summary>
  Public Shared ReadOnly Property Discount_amount() As String
    Get
      Return m_Discount_amount
    End Get
  End Property
  ''' <summary> AMOUNT_OTHER NUMBER(13,2) </summary>
  Public Shared ReadOnly Property Amount_other() As String
    Get
      Return m_Amount_other
    End Get
  End Property
  ''' <summary> STAFF1_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Staff1_id() As String
    Get
      Return m_Staff1_id
    End Get
  End Property
  ''' <summary> STAFF2_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Staff2_id() As String
    Get
      Return m_Staff2_id
    End Get
  End Property
  ''' <summary> SEQ NUMBER(5,0) </summary>
  Public Shared ReadOnly Property Seq() As String
    Get
      ' NUMBER(5,0) allows up to 99,999. That is wider than the NUMBER(3,0) Seq of
      ' Web_interview_question_line and Web_select_value_master, which stops at 999.
      Return m_Seq
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  ''' <summary> DATA_STATE CHAR(1) </summary>
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

''' <summary>
''' Has no Data_state member. Remarks here is noted as NVARCHAR2(1500), far wider than the
''' VARCHAR2(100 CHAR) Remarks of Treatmentcheck, yet both return the string "Remarks".
''' </summary>
Public NotInheritable Class Web_interview_question_header
  Private Sub New()

  End Sub
  'QUESTION_HEADER_ID NUMBER(10,0)
  Private Shared m_Question_header_id As String = "Question_header_id"
  'VERSION_ID NUMBER(10,0)
  Private Shared m_Version_id As String = "Version_id"
  'INTERVIEW_NAME VARCHAR2(300)
  Private Shared m_Interview_name As String = "Interview_name"
  'REMARKS NVARCHAR2(1500)
  Private Shared m_Remarks As String = "Remarks"
  'BASE_ID NUMBER(10,0)
  Private Shared m_Base_id As String = "Base_id"
  'CREATE_DATE DATE
  Private Shared m_Create_date As String = "Create_date"
  'CREATE_USER_ID NUMBER(10,0)
  Private Shared m_Create_user_id As String = "Create_user_id"
  'UPDATE_DATE DATE
  Private Shared m_Update_date As String = "Update_date"
  'UPDATE_USER_ID NUMBER(10,0)
  Private Shared m_Update_user_id As String = "Update_user_id"
  ''' <summary> QUESTION_HEADER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Question_header_id() As String
    Get
      Return m_Question_header_id
    End Get
  End Property
  ''' <summary> VERSION_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Version_id() As String
    Get
      Return m_Version_id
    End Get
  End Property
  ''' <summary> INTERVIEW_NAME VARCHAR2(300) </summary>
  Public Shared ReadOnly Property Interview_name() As String
    Get
      Return m_Interview_name
    End Get
  End Property
  ''' <summary> REMARKS NVARCHAR2(1500) </summary>
  Public Shared ReadOnly Property Remarks() As String
    Get
      Return m_Remarks
    End Get
  End Property
  ''' <summary> BASE_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  ''' <summary> CREATE_DATE DATE </summary>
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  ''' <summary> CREATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  ''' <summary> UPDATE_DATE DATE </summary>
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  ''' <summary> UPDATE_USER_ID NUMBER(10,0) </summary>
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property

End Class

''' <summary>
''' Treatmentcheck_id here, in Treatmentcheck and in Treatmentcheck_line all return
''' "Treatmentcheck_id", each from its own field. Check_staff_id likewise repeats the string used in
''' Treatmentcheck.
''' </summary>
Public NotInheritable Class Treatmentcheck_payment
  Private Sub New()

  End Sub
  ''' <summary>
  ''' These fields carry no column-type notes, unlike the classes above.
  ''' </summary>
  Private Shared m_Treatmentcheck_payment_id As String = "Treatmentcheck_payment_id"
  Private Shared m_Treatmentcheck_id As String = "Treatmentcheck_id"
  Private Shared m_Payment_method_kbn As String = "Payment_method_kbn"
  Private Shared m_Payment_amount As String = "Payment_amount"
  Private Shared m_Payment_date As String = "Payment_date"
  Private Shared m_Completion_date As String = "Completion_date"
  Private Shared m_Check_staff_id As String = "Check_staff_id"
  Private Shared m_Base_id As String = "Base_id"
  Private Shared m_Create_date As String = "Create_date"
  Private Shared m_Create_user_id As String = "Create_user_id"
  Private Shared m_Update_date As String = "Update_date"
  Private Shared m_Update_user_id As String = "Update_user_id"
  Private Shared m_Data_state As String = "Data_state"
  Public Shared ReadOnly Property Treatmentcheck_payment_id() As String
    Get
      Return m_Treatmentcheck_payment_id
    End Get
  End Property
  Public Shared ReadOnly Property Treatmentcheck_id() As String
    Get
      Return m_Treatmentcheck_id
    End Get
  End Property
  Public Shared ReadOnly Property Payment_method_kbn() As String
    Get
      Return m_Payment_method_kbn
    End Get
  End Property
  Public Shared ReadOnly Property Payment_amount() As String
    Get
      Return m_Payment_amount
    End Get
  End Property
  Public Shared ReadOnly Property Payment_date() As String
    Get
      Return m_Payment_date
    End Get
  End Property
  Public Shared ReadOnly Property Completion_date() As String
    Get
      Return m_Completion_date
    End Get
  End Property
  Public Shared ReadOnly Property Check_staff_id() As String
    Get
      Return m_Check_staff_id
    End Get
  End Property
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

''' <summary>
''' Question_type_id returns the same string as in Web_interview_question_line,
''' Web_select_value_master and Web_interview_answer_line. Input_type_code returns the same string
''' as in Web_input_type_master. Each is a separate field, so a rename has to be made in every class
''' that declares it.
''' </summary>
Public NotInheritable Class Web_question_type_master
  Private Sub New()

  End Sub
  Private Shared m_Question_type_id As String = "Question_type_id"
  Private Shared m_Question_name As String = "Question_name"
  Private Shared m_Input_type_code As String = "Input_type_code"
  Private Shared m_Value_master_kbn As String = "Value_master_kbn"
  Private Shared m_Patient_teble_update_item As String = "Patient_teble_update_item"
  Private Shared m_Ray_asw_break_flag As String = "Ray_asw_break_flag"
  Private Shared m_Base_id As String = "Base_id"
  Private Shared m_Create_date As String = "Create_date"
  Private Shared m_Create_user_id As String = "Create_user_id"
  Private Shared m_Update_date As String = "Update_date"
  Private Shared m_Update_user_id As String = "Update_user_id"
  Private Shared m_Data_state As String = "Data_state"
  Public Shared ReadOnly Property Question_type_id() As String
    Get
      Return m_Question_type_id
    End Get
  End Property
  Public Shared ReadOnly Property Question_name() As String
    Get
      Return m_Question_name
    End Get
  End Property
  Public Shared ReadOnly Property Input_type_code() As String
    Get
      Return m_Input_type_code
    End Get
  End Property
  Public Shared ReadOnly Property Value_master_kbn() As String
    Get
      Return m_Value_master_kbn
    End Get
  End Property
  Public Shared ReadOnly Property Patient_teble_update_item() As String
    Get
      Return m_Patient_teble_update_item
    End Get
  End Property
  Public Shared ReadOnly Property Ray_asw_break_flag() As String
    Get
      Return m_Ray_asw_break_flag
    End Get
  End Property
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

Public NotInheritable Class YJBunshoNo
  Private Sub New()

  End Sub
  Private Shared m_Yb_toroku_code As String = "Yb_toroku_code"
  Private Shared m_Yb_bunsho_no As String = "Yb_bunsho_no"
  Private Shared m_Base_id As String = "Base_id"
  Private Shared m_Create_date As String = "Create_date"
  Private Shared m_Create_user_id As String = "Create_user_id"
  Private Shared m_Update_date As String = "Update_date"
  Private Shared m_Update_user_id As String = "Update_user_id"
  Private Shared m_Data_state As String = "Data_state"
  Public Shared ReadOnly Property Yb_toroku_code() As String
    Get
      Return m_Yb_toroku_code
    End Get
  End Property
  Public Shared ReadOnly Property Yb_bunsho_no() As String
    Get
      Return m_Yb_bunsho_no
    End Get
  End Property
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

Public NotInheritable Class YJReceLink
  Private Sub New()

  End Sub
  Private Shared m_Yrl_toroku_code As String = "Yrl_toroku_code"
  Private Shared m_Yrl_rece_code As String = "Yrl_rece_code"
  Private Shared m_Yrl_ippan As String = "Yrl_ippan"
  Private Shared m_Yrl_shohin As String = "Yrl_shohin"
  Private Shared m_Yrl_kikaku As String = "Yrl_kikaku"
  Private Shared m_Base_id As String = "Base_id"
  Private Shared m_Create_date As String = "Create_date"
  Private Shared m_Create_user_id As String = "Create_user_id"
  Private Shared m_Update_date As String = "Update_date"
  Private Shared m_Update_user_id As String = "Update_user_id"
  Private Shared m_Data_state As String = "Data_state"
  Public Shared ReadOnly Property Yrl_toroku_code() As String
    Get
      Return m_Yrl_toroku_code
    End Get
  End Property
  Public Shared ReadOnly Property Yrl_rece_code() As String
    Get
      Return m_Yrl_rece_code
    End Get
  End Property
  Public Shared ReadOnly Property Yrl_ippan() As String
    Get
      Return m_Yrl_ippan
    End Get
  End Property
  Public Shared ReadOnly Property Yrl_shohin() As String
    Get
      Return m_Yrl_shohin
    End Get
  End Property
  Public Shared ReadOnly Property Yrl_kikaku() As String
    Get
      Return m_Yrl_kikaku
    End Get
  End Property
  Public Shared ReadOnly Property Base_id() As String
    Get
      Return m_Base_id
    End Get
  End Property
  Public Shared ReadOnly Property Create_date() As String
    Get
      Return m_Create_date
    End Get
  End Property
  Public Shared ReadOnly Property Create_user_id() As String
    Get
      Return m_Create_user_id
    End Get
  End Property
  Public Shared ReadOnly Property Update_date() As String
    Get
      Return m_Update_date
    End Get
  End Property
  Public Shared ReadOnly Property Update_user_id() As String
    Get
      Return m_Update_user_id
    End Get
  End Property
  Public Shared ReadOnly Property Data_state() As String
    Get
      Return m_Data_state
    End Get
  End Property

End Class

End Namespace
