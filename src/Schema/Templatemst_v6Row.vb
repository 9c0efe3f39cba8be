' Wraps one row of a Templatemst_v6Table in typed members. The layout matches the other row
' classes: the constructor caches the typed owning table, and each property converts one column
' cell with CType through the indexer. Each column also has a DBNull test and a DBNull writer.
' Template_code, Template_seq and the two image numbers are Integer columns, Template_name and
' Clinic_kb are strings, and the bookkeeping columns for base, creation, update and data state
' repeat those of the other row classes.
Namespace Schema
    ''' <summary>
    ''' Debugger stepping skips these members, so tracing a cell value means watching the table's
    ''' column events instead of stepping into the accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Templatemst_v6Row
        Inherits DataRow
        ''' <summary>
        ''' Cached typed owning table. It stays valid for the life of the row, because a DataRow
        ''' cannot move to another table.
        ''' </summary>
        Private m_Templatemst_v6Table As Templatemst_v6Table
        ''' <summary>
        ''' コンストラクタ.
        ''' </summary>
        ''' <param name="rb">DataRowBuilder</param>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The row must be created through its table's row-building path, since only a
            ' DataTable can supply the DataRowBuilder this constructor receives.
            MyBase.New(rb)
            ' This cast must come after MyBase.New, because Me.Table is only set once the base
            ' constructor has attached the row. A table of any other type fails the cast with
            ' InvalidCastException.
            m_Templatemst_v6Table = CType(Me.Table, Templatemst_v6Table)
        End Sub

        ''' <summary>
        ''' 処置コードを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Template_code() As Integer
            Get
                ' An Integer cannot hold DBNull, so an empty Template_code cell makes this CType
                ' throw InvalidCastException. Guard with IsTemplate_codeColumnNull.
                Return CType(Me(m_Templatemst_v6Table.Template_codeColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Assigning through the indexer marks an Unchanged row Modified even when
                ' Template_code already held the same number, so that row is written back on the
                ' next update.
                Me(m_Templatemst_v6Table.Template_codeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 並び順を取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Template_seq() As Integer
            Get
                ' Template_seq is numeric, so ordering by it puts 9 before 10, unlike the
                ' text-typed Link_level in TekioReceLinkLevelRow.
                Return CType(Me(m_Templatemst_v6Table.Template_seqColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Templatemst_v6Table.Template_seqColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 名称を取得/設定.
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public Property Template_name() As String
            Get
                ' A DBNull name throws on this cast, but an empty string is returned as it is; the
                ' two cases need different handling.
                Return CType(Me(m_Templatemst_v6Table.Template_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Templatemst_v6Table.Template_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 画像ナンバー（JPG)を取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Jpg_image_no() As Integer
            Get
                ' Jpg_image_no and Pnp_image_no are separate cells. Setting one never changes the
                ' other, and each has its own null test.
                Return CType(Me(m_Templatemst_v6Table.Jpg_image_noColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Templatemst_v6Table.Jpg_image_noColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 画像ナンバー(pnp)を取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Pnp_image_no() As Integer
            Get
                Return CType(Me(m_Templatemst_v6Table.Pnp_image_noColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Templatemst_v6Table.Pnp_image_noColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 医院区分を取得/設定.
        ''' </summary>
        ''' <value>String</value>
        ''' <returns>String</returns>
        Public Property Clinic_kb() As String
            Get
                ' Clinic_kb is compared as text, so a stored value with trailing spaces does not
                ' equal the trimmed one.
                Return CType(Me(m_Templatemst_v6Table.Clinic_kbColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Templatemst_v6Table.Clinic_kbColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 拠点IDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Base_id() As Integer
            Get
                ' Throws InvalidCastException on a DBNull cell, like the other Integer accessors,
                ' rather than returning 0.
                Return CType(Me(m_Templatemst_v6Table.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Templatemst_v6Table.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ作成日付を取得/設定.
        ''' </summary>
        ''' <value>Date</value>
        ''' <returns>Date</returns>
        Public Property Create_date() As DateTime
            Get
                ' Returns the stored DateTime as the cell holds it; no Kind or zone adjustment
                ' happens in this accessor.
                Return CType(Me(m_Templatemst_v6Table.Create_dateColumn), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Me(m_Templatemst_v6Table.Create_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ作成者のユーザーIDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Templatemst_v6Table.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Templatemst_v6Table.Create_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ更新日付を取得/設定.
        ''' </summary>
        ''' <value>Date</value>
        ''' <returns>Date</returns>
        Public Property Update_date() As DateTime
            Get
                ' Create_date and Update_date are independent cells. Nothing in this class updates
                ' Update_date when another column changes.
                Return CType(Me(m_Templatemst_v6Table.Update_dateColumn), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Me(m_Templatemst_v6Table.Update_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データ更新者のユーザーIDを取得/設定.
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Templatemst_v6Table.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Templatemst_v6Table.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' データの状態を取得/設定.
        ''' </summary>
        ''' <value>Enums.DataState</value>
        ''' <returns>Enums.DataState</returns>
        Public Property Data_state() As Common.Enums.DataState
            Get
                ' CType turns the stored number into DataState without validating it, so a value
                ' with no named member still comes back unchanged.
                Return CType(Me(m_Templatemst_v6Table.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                ' The enum value is boxed into the cell, and the column's DataType decides how it
                ' is stored. A value the column cannot convert is rejected at this assignment with
                ' an exception.
                Me(m_Templatemst_v6Table.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' 処置コードの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsTemplate_codeColumnNull() As Boolean
            ' Reads the row's default version, so during an edit it reports the proposed value's
            ' null state.
            Return Me.IsNull(m_Templatemst_v6Table.Template_codeColumn)
        End Function

        ''' <summary>
        ''' 並び順の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsTemplate_seqColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Template_seqColumn)
        End Function

        ''' <summary>
        ''' 名称の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsTemplate_nameColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Template_nameColumn)
        End Function

        ''' <summary>
        ''' 画像ナンバー（JPG)の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsJpg_image_noColumnNull() As Boolean
            ' For example, after SetJpg_image_noColumnNull, this returns True while
            ' IsPnp_image_noColumnNull still reflects its own cell.
            Return Me.IsNull(m_Templatemst_v6Table.Jpg_image_noColumn)
        End Function

        ''' <summary>
        ''' 画像ナンバー(pnp)の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsPnp_image_noColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Pnp_image_noColumn)
        End Function

        ''' <summary>
        ''' 医院区分の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsClinic_kbColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Clinic_kbColumn)
        End Function

        ''' <summary>
        ''' 拠点IDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Base_idColumn)
        End Function

        ''' <summary>
        ''' データ作成日付の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Create_dateColumn)
        End Function

        ''' <summary>
        ''' データ作成者のユーザーIDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Create_user_idColumn)
        End Function

        ''' <summary>
        ''' データ更新日付の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Update_dateColumn)
        End Function

        ''' <summary>
        ''' データ更新者のユーザーIDの値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' データの状態の値がDBNullの場合、Trueを戻します.
        ''' </summary>
        ''' <returns>Boolean</returns>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_Templatemst_v6Table.Data_stateColumn)
        End Function

        ''' <summary>
        ''' 処置コードの値をDBNullにします.
        ''' </summary>
        Public Sub SetTemplate_codeColumnNull()
            ' DBNull goes into the cell only if the column allows nulls; otherwise ADO.NET raises
            ' NoNullAllowedException.
            Me(m_Templatemst_v6Table.Template_codeColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 並び順の値をDBNullにします.
        ''' </summary>
        Public Sub SetTemplate_seqColumnNull()
            Me(m_Templatemst_v6Table.Template_seqColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 名称の値をDBNullにします.
        ''' </summary>
        Public Sub SetTemplate_nameColumnNull()
            Me(m_Templatemst_v6Table.Template_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 画像ナンバー（JPG)の値をDBNullにします.
        ''' </summary>
        Public Sub SetJpg_image_noColumnNull()
            Me(m_Templatemst_v6Table.Jpg_image_noColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 画像ナンバー(pnp)の値をDBNullにします.
        ''' </summary>
        Public Sub SetPnp_image_noColumnNull()
            Me(m_Templatemst_v6Table.Pnp_image_noColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 医院区分の値をDBNullにします.
        ''' </summary>
        Public Sub SetClinic_kbColumnNull()
            Me(m_Templatemst_v6Table.Clinic_kbColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' 拠点IDの値をDBNullにします.
        ''' </summary>
        Public Sub SetBase_idColumnNull()
            Me(m_Templatemst_v6Table.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ作成日付の値をDBNullにします.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(m_Templatemst_v6Table.Create_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ作成者のユーザーIDの値をDBNullにします.
        ''' </summary>
        Public Sub SetCreate_user_idColumnNull()
            Me(m_Templatemst_v6Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ更新日付の値をDBNullにします.
        ''' </summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(m_Templatemst_v6Table.Update_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データ更新者のユーザーIDの値をDBNullにします.
        ''' </summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Templatemst_v6Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' データの状態の値をDBNullにします.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            ' Once this runs, reading Data_state throws until a DataState is assigned again.
            ' IsData_stateColumnNull is the check that avoids that exception.
            Me(m_Templatemst_v6Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
