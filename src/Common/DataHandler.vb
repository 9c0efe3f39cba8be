' Hands every data request to whoever subscribes to the matching shared event, so no SQL is run in
' this layer. Each method wraps its SQL in a DataRequestEventArgs, raises the event, and reads the
' handler's answer from Data; when a handler sets Cancel it returns a fixed value instead (-1,
' Nothing or DateTime.MinValue). DataHandler and DataHandlerCommon declare separate event sets, so
' a handler attached to one class answers no calls made on the other. Because the events are
' Shared, handlers must be attached before the first call, and one subscription serves every
' caller in the application domain.
Imports System.Data, System.Data.Common, System.ComponentModel

Namespace Common

    Public NotInheritable Class DataHandler

        Public Shared Event RequestUpdate As DataRequestEventHandler
        ''' <summary>
        ''' REQUEST UPDATE OF TABLE
        ''' </summary>
        Public Shared Function Update(ByVal sql As String) As Integer

            ' One args object per call; every handler of the event sees and may overwrite the same
            ' Data and Cancel, so the last writer wins.
            Dim arg As New DataRequestEventArgs(sql)

            ' With no subscriber RaiseEvent does nothing, leaving Cancel False and Data Nothing,
            ' so the result is whatever Utility.NullToZero gives for Nothing, converted by CInt.
            RaiseEvent RequestUpdate(arg)

            If Not arg.Cancel Then
                ' Example: a handler that sets Data to 3 rows affected makes this return 3; Data
                ' must hold something CInt can convert.
                Return CInt(Utility.NullToZero(arg.Data))
            Else
                ' -1 marks a cancelled request, kept apart from a result of zero rows.
                Return -1
            End If

        End Function

        Public Shared Event RequestInsert As DataRequestEventHandler
        ''' <summary>
        ''' Runs the two-argument overload without asking for an identity and discards its result.
        ''' </summary>
        Public Shared Sub Insert(ByVal sql As String)
            DataHandler.Insert(sql, False)
        End Sub
        Public Shared Function Insert(ByVal sql As String, ByVal RequestID As Boolean) As Long
            ' RequestID travels as RequestIdentity, telling the handler to put the new row's
            ' identity in Data.
            Dim arg As New DataRequestEventArgs(sql, RequestID)

            RaiseEvent RequestInsert(arg)

            If Not arg.Cancel Then
                ' Example: with RequestID True and a handler that sets Data to 42, this returns
                ' 42; the Long return type holds identities beyond the Integer range.
                Return CLng(Utility.NullToZero(arg.Data))
            Else
                Return -1
            End If

        End Function

        Public Shared Event RequestTruncate As DataRequestEventHandler
        Public Shared Function Truncate(ByVal table As String) As Integer

            'TRUNCATE TABLE user_account RESTART IDENTITY
            Dim strSQL As String = String.Format("TRUNCATE TABLE {0} RESTART IDENTITY", table)
            ' Example: table "orders" gives "TRUNCATE TABLE orders RESTART IDENTITY"; the name
            ' goes into the text unchanged, so it must be a valid table identifier.
            Dim arg As New DataRequestEventArgs(strSQL)
            ' Raised on its own event rather than RequestDelete, so a handler can tell truncation
            ' apart from a row delete.
            RaiseEvent RequestTruncate(arg)

            If Not arg.Cancel Then
                Return CInt(Utility.NullToZero(arg.Data))
            Else
                Return -1
            End If

        End Function

        Public Shared Event RequestDelete As DataRequestEventHandler
        Public Shared Function Delete(ByVal sql As String) As Integer

            Dim arg As New DataRequestEventArgs(sql)

            RaiseEvent RequestDelete(arg)

            If Not arg.Cancel Then
                Return CInt(Utility.NullToZero(arg.Data))
            Else
                Return -1
            End If

        End Function

        Public Shared Event RequestDataset As DataRequestEventHandler
        Public Shared Event RequestDataTable As DataRequestEventHandler

        Public Shared Function GetDataTable(ByVal sql As String) As DataTable
            ' Goes through RequestDataset rather than RequestDataTable, and returns the first
            ' table of the set the handler supplied.
            Return DataHandler.GetDataSet(sql).Tables(0)
        End Function

        'GET DATASET IS HIDDEN SO THAT IT IS OMITTED FROM INTELLISENSE BUT ACCESSIBLE (JUST IN CASE THE OTHER TABLES ARE NEEDED)
        Friend Shared Function GetDataSet(ByVal sql As String) As DataSet
            Dim arg As New DataRequestEventArgs(sql)

            RaiseEvent RequestDataset(arg)

            If Not arg.Cancel Then
                ' TryCast yields Nothing instead of throwing when Data holds something other than
                ' a DataSet, so callers get Nothing both on cancel and on a wrong type.
                Return TryCast(arg.Data, DataSet)
            Else
                Return Nothing
            End If

        End Function

        Public Shared Event RequestDataRow As DataRequestEventHandler
        Public Shared Function GetDataRow(ByVal sql As String) As DataRow
            Dim arg As New DataRequestEventArgs(sql)

            RaiseEvent RequestDataRow(arg)

            If Not arg.Cancel Then
                ' Nothing comes back on cancel, when no handler answered, or when Data is not a
                ' DataRow.
                Return TryCast(arg.Data, DataRow)
            Else
                Return Nothing
            End If

        End Function

        Public Shared Event RequestScalar As DataRequestEventHandler
        Public Shared Function GetScalar(ByVal sql As String) As Object

            Dim arg As New DataRequestEventArgs(sql)

            RaiseEvent RequestScalar(arg)

            If Not arg.Cancel Then
                ' Returned unconverted, so callers cast the scalar themselves; a Nothing here
                ' looks the same as a cancelled request.
                Return arg.Data
            Else
                Return Nothing
            End If

        End Function

        '--------------------------------------------------------------------------
        Public Shared Event RequestCredentials As DataRequestEventHandler
        Public Shared Event RequestUser As DataRequestEventHandler

        'when creating a credential, there is no user assigned to it yet. pass the new staff record as a datarow
        Public Shared Event CreateCredential As DataRequestEventHandler

        Public Shared Event UpdateCredentials As DataRequestEventHandler
        '-----------------------------------------------------------------------------
        Public Shared Event RequestCurrentTimeStamp As DataRequestEventHandler

        Public Shared Function GetCurrentTimeStamp() As DateTime
            ' Only the SQL text is fixed here; the handler decides how to run it against its
            ' database.
            Dim strSQL As String = "SELECT CURRENT_TIMESTAMP"

            Dim arg As New DataRequestEventArgs(strSQL)
            RaiseEvent RequestCurrentTimeStamp(arg)

            If Not arg.Cancel Then
                ' Convert.ToDateTime turns Nothing into DateTime.MinValue, so an unanswered
                ' request gives the same value as a cancelled one.
                Return Convert.ToDateTime(arg.Data)
            Else
                Return DateTime.MinValue
            End If
        End Function

        Public Shared Event RequestDataReader As DataRequestEventHandler
        Public Shared Function GetDataReader(ByVal sql As String) As DbDataReader

            Dim arg As New DataRequestEventArgs(sql)
            RaiseEvent RequestDataReader(arg)

            If Not arg.Cancel Then
                ' The reader comes from the handler; this method neither opens nor closes it, so
                ' closing it is left to the caller.
                Return TryCast(arg.Data, DbDataReader)
            Else
                Return Nothing
            End If
        End Function

    End Class

    ''' <summary>
    ''' Same request pattern as DataHandler but with its own events, so its calls can be routed to a
    ''' different handler; GetDataRow and GetDataReader are Friend here, Public in DataHandler.
    ''' </summary>
    Public NotInheritable Class DataHandlerCommon

        Public Shared Event RequestUpdate As DataRequestEventHandler
        Public Shared Event RequestInsert As DataRequestEventHandler
        Public Shared Event RequestDelete As DataRequestEventHandler
        Public Shared Event RequestDataset As DataRequestEventHandler
        Public Shared Event RequestDataTable As DataRequestEventHandler
        Public Shared Event RequestDataRow As DataRequestEventHandler
        Public Shared Event RequestScalar As DataRequestEventHandler
        Public Shared Event RequestCredentials As DataRequestEventHandler
        Public Shared Event RequestUser As DataRequestEventHandler

        'when creating a credential, there is no user assigned to it yet. pass the new staff record as a datarow
        Public Shared Event CreateCredential As DataRequestEventHandler

        Public Shared Event UpdateCredentials As DataRequestEventHandler
        Public Shared Event RequestCurrentTimeStamp As DataRequestEventHandler
        Public Shared Event RequestDataReader As DataRequestEventHandler

        ''' <summary>
        ''' Same contract as DataHandler.Update: -1 on cancel, otherwise the handler's Data through
        ''' Utility.NullToZero and CInt.
        ''' </summary>
        Public Shared Function Update(ByVal sql As String) As Integer

            Dim arg As New DataRequestEventArgs(sql)

            RaiseEvent RequestUpdate(arg)

            If Not arg.Cancel Then
                Return CInt(Utility.NullToZero(arg.Data))
            Else
                Return -1
            End If

        End Function

        Public Shared Sub Insert(ByVal sql As String)
            ' Calls this class's own overload, so the request fires
            ' DataHandlerCommon.RequestInsert and never DataHandler's.
            DataHandlerCommon.Insert(sql, False)
        End Sub
        Public Shared Function Insert(ByVal sql As String, ByVal RequestID As Boolean) As Long
            Dim arg As New DataRequestEventArgs(sql, RequestID)

            RaiseEvent RequestInsert(arg)

            If Not arg.Cancel Then
                Return CLng(Utility.NullToZero(arg.Data))
            Else
                Return -1
            End If

        End Function

        Public Shared Function Delete(ByVal sql As String) As Integer

            Dim arg As New DataRequestEventArgs(sql)

            RaiseEvent RequestDelete(arg)

            If Not arg.Cancel Then
                Return CInt(Utility.NullToZero(arg.Data))
            Else
                Return -1
            End If

        End Function

        Public Shared Function GetDataTable(ByVal sql As String) As DataTable
            ' Reads the first table of the set returned by this class's RequestDataset handler.
            Return DataHandlerCommon.GetDataSet(sql).Tables(0)
        End Function

        Friend Shared Function GetDataSet(ByVal sql As String) As DataSet
            Dim arg As New DataRequestEventArgs(sql)

            RaiseEvent RequestDataset(arg)

            If Not arg.Cancel Then
                Return TryCast(arg.Data, DataSet)
            Else
                Return Nothing
            End If

        End Function

        Friend Shared Function GetDataRow(ByVal sql As String) As DataRow
            Dim arg As New DataRequestEventArgs(sql)

            RaiseEvent RequestDataRow(arg)

            If Not arg.Cancel Then
                Return TryCast(arg.Data, DataRow)
            Else
                Return Nothing
            End If

        End Function

        Public Shared Function GetScalar(ByVal sql As String) As Object

            Dim arg As New DataRequestEventArgs(sql)

            RaiseEvent RequestScalar(arg)

            If Not arg.Cancel Then
                Return arg.Data
            Else
                Return Nothing
            End If

        End Function

        Public Shared Function GetCurrentTimeStamp() As DateTime
            Dim strSQL As String = "SELECT CURRENT_TIMESTAMP"

            Dim arg As New DataRequestEventArgs(strSQL)
            ' Raised on this class's event, so only handlers attached to DataHandlerCommon answer
            ' it.
            RaiseEvent RequestCurrentTimeStamp(arg)

            If Not arg.Cancel Then
                Return Convert.ToDateTime(arg.Data)
            Else
                Return DateTime.MinValue
            End If
        End Function

        Friend Shared Function GetDataReader(ByVal sql As String) As DbDataReader

            Dim arg As New DataRequestEventArgs(sql)
            RaiseEvent RequestDataReader(arg)

            If Not arg.Cancel Then
                Return TryCast(arg.Data, DbDataReader)
            Else
                Return Nothing
            End If
        End Function

    End Class


    '-----------------------------------------------------------------------------------
    Public Class DataRequestEventArgs
        Inherits CancelEventArgs

        ''' <summary>
        ''' Inherits Cancel from CancelEventArgs, which a handler sets to refuse the request.
        ''' RequestIdentity asks the handler to hand back the new row's identity in Data.
        ''' </summary>
        Public Sub New(ByVal sql As String, Optional ByVal RequestIndentity As Boolean = False)
            ' Request holds the SQL text the handler is asked to run.
            m_Request = sql
            m_RequestIdentity = RequestIndentity
            ' Result starts as None; this constructor offers no way to set it, so handlers see
            ' None for every SQL request.
            m_Result = Enums.DataLayerResult.None
        End Sub

        ''' <summary>
        ''' Carries a result code rather than SQL; Request stays String.Empty and RequestIdentity
        ''' stays False from their field initializers.
        ''' </summary>
        Public Sub New(ByVal Response As Enums.DataLayerResult, ByVal RequestUser As Business.Staff)
            m_Result = Response
        End Sub

        Private m_Request As String = String.Empty
        Public ReadOnly Property Request() As String
            Get
                Return m_Request
            End Get
        End Property

        Private m_RequestIdentity As Boolean = False
        Public ReadOnly Property RequestIdentity() As Boolean
            Get
                Return m_RequestIdentity
            End Get
        End Property

        ''' <summary>
        ''' Data is the only member a handler can write, and it carries the answer back to the
        ''' calling method.
        ''' </summary>
        Private m_Data As Object = Nothing
        Public Property Data() As Object
            Get
                Return m_Data
            End Get
            Set(ByVal value As Object)
                m_Data = value
            End Set
        End Property

        ''' <summary>
        ''' Set only by a constructor, so it cannot change after the args object is built.
        ''' </summary>
        Private m_Result As Enums.DataLayerResult = Enums.DataLayerResult.None
        Public ReadOnly Property Result() As Enums.DataLayerResult
            Get
                Return m_Result
            End Get
        End Property

    End Class

End Namespace
