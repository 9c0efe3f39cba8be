''' <summary>
''' Records stored and read through the Managers' own Shared methods, for the tests of medical
''' records, charts and documents. Every property of a stored record holds a value of its own, so
''' a column stored or read under another name shows when the values are compared.
''' </summary>
Friend Module Records

    ''' <summary>
    ''' One record through a Manager's Insert, GetByPrimaryKey, GetByWhere, GetTableByWhere,
    ''' CountByWhere, Update and Delete, as a caller runs them, all values compared after each write.
    ''' </summary>
    Public Sub RoundTrip(manager As Type)
        Dim read As MethodInfo = manager.GetMethod("GetByPrimaryKey")
        Dim biz As Object = Store(manager)
        Dim key As Object() = Keys(read).Select(Function(p) p.GetValue(biz)).ToArray()
        Dim where As Object() = {Keys(read)(0).Name.ToLower() & " = " & Utility.ToSqlValue(key(0))}
        AssertSameValues(biz, read.Invoke(Nothing, key))
        AssertSameValues(biz, DirectCast(manager.GetMethod("GetByWhere").Invoke(Nothing, where), IEnumerable).Cast(Of Object).Single())
        AssertSameValues(biz, DirectCast(manager.GetMethod("GetTableByWhere").Invoke(Nothing, where), DataTable).Rows.Cast(Of Object).Single())
        Assert.Equal(1, CInt(manager.GetMethod("CountByWhere").Invoke(Nothing, where)))

        Fill(biz, 2, Keys(read))
        manager.GetMethod("Update").Invoke(Nothing, {biz})
        AssertSameValues(biz, read.Invoke(Nothing, key))

        manager.GetMethod("Delete", read.GetParameters().Select(Function(p) p.ParameterType).ToArray()).Invoke(Nothing, key)
        Assert.Null(read.Invoke(Nothing, key))
    End Sub

    ''' <summary>
    ''' Stores, through the Manager's Insert, a record filled with values and then set by change.
    ''' The first key comes from the Manager's GetNewID; a table without one gets 499999, cleared first.
    ''' </summary>
    Public Function Store(manager As Type, Optional change As Action(Of Object) = Nothing) As Object
        Dim read As MethodInfo = manager.GetMethod("GetByPrimaryKey")
        Dim biz As Object = Fill(Activator.CreateInstance(read.ReturnType), 1, Keys(read))
        Dim newId As MethodInfo = manager.GetMethod("GetNewID", Type.EmptyTypes)
        If newId Is Nothing Then
            Keys(read)(0).SetValue(biz, 499999)
            manager.GetMethod("DeleteByWhere").Invoke(Nothing, {Keys(read)(0).Name.ToLower() & " = 499999"})
        Else
            Keys(read)(0).SetValue(biz, newId.Invoke(Nothing, Nothing))
        End If
        If change IsNot Nothing Then change(biz)
        manager.GetMethod("Insert").Invoke(Nothing, {biz})
        Return biz
    End Function

    ''' <summary>
    ''' Clears the Manager's rows that meet clear (unless Nothing), then stores one row for each set
    ''' of values, given to the properties that columns names (separated by spaces).
    ''' </summary>
    Public Function Rows(manager As Type, clear As String, columns As String, ParamArray values As Object()()) As Object()
        If clear IsNot Nothing Then manager.GetMethod("DeleteByWhere").Invoke(Nothing, {clear})
        Dim names As String() = columns.Split(" "c)
        Return values.Select(Function(v) Store(manager, Sub(b)
                                                            For k As Integer = 0 To names.Length - 1
                                                                CallByName(b, names(k), CallType.Let, v(k))
                                                            Next
                                                        End Sub)).ToArray()
    End Function

    ''' <summary>
    ''' The ids (PrimaryID) of records, in their order.
    ''' </summary>
    Public Function Ids(records As IEnumerable) As Object()
        Return records.Cast(Of Model).Select(Function(b) CObj(b.PrimaryID)).ToArray()
    End Function

    ''' <summary>
    ''' The next seq a Manager hands out is one above the highest seq of its live rows: a deleted
    ''' row with a higher seq does not count. (A live row is stored first: several of these
    ''' queries fail on a table without one.)
    ''' </summary>
    Public Sub AssertNextSeq(manager As Type, nextSeq As Func(Of Integer))
        Rows(manager, Nothing, "Data_state", {Enums.DataState.Fixed})
        Dim seq As Integer = nextSeq() + 10
        Rows(manager, Nothing, "Seq Data_state", {seq, Enums.DataState.Fixed}, {seq + 10, Enums.DataState.Deleted})
        Assert.Equal(seq + 1, nextSeq())
    End Sub

    ''' <summary>
    ''' The properties named by the parameters of GetByPrimaryKey.
    ''' </summary>
    Private Function Keys(read As MethodInfo) As PropertyInfo()
        Return read.GetParameters().Select(Function(p) read.ReturnType.GetProperty(p.Name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)).ToArray()
    End Function

    ''' <summary>
    ''' The properties the model class (the one just above Common.Model) declares with a getter and a setter.
    ''' </summary>
    Private Function ModelProperties(biz As Object) As PropertyInfo()
        Dim t As Type = biz.GetType()
        While t.BaseType IsNot GetType(Model)
            t = t.BaseType
        End While
        Return t.GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).
            Where(Function(p) p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0).ToArray()
    End Function

    ''' <summary>
    ''' Gives each property but the keys a value of its own, made from seed and its place.
    ''' </summary>
    Public Function Fill(biz As Object, seed As Integer, keys As PropertyInfo()) As Object
        Dim i As Integer = 0
        For Each p As PropertyInfo In ModelProperties(biz)
            i += 1
            If keys.Any(Function(k) k.Name = p.Name) Then Continue For
            Dim t As Type = p.PropertyType
            Dim value As Object
            If t.IsEnum Then
                value = [Enum].GetValues(t)(seed Mod 2)
            ElseIf t Is GetType(String) Then
                value = p.Name & " " & seed
            ElseIf t Is GetType(Boolean) Then
                value = (i + seed) Mod 2 = 0
            ElseIf t Is GetType(Date) Then
                value = New Date(2000 + seed, 1 + i Mod 12, 1 + i Mod 28, 1 + i Mod 23, i Mod 60, 7, 40)
            Else
                value = Convert.ChangeType(400000 + seed * 1000 + i, t)
            End If
            p.SetValue(biz, value)
        Next
        Return biz
    End Function

    ''' <summary>
    ''' Every model property of expected against the property of that name in actual (a business
    ''' object, a typed row or a view's object); enums are compared by number.
    ''' </summary>
    Public Sub AssertSameValues(expected As Object, actual As Object)
        Assert.NotNull(actual)
        Dim differences As New List(Of String)
        For Each p As PropertyInfo In ModelProperties(expected)
            Dim other As PropertyInfo = actual.GetType().GetProperty(p.Name)
            If other Is Nothing Then Continue For
            Dim want As Object = p.GetValue(expected)
            Dim got As Object = other.GetValue(actual)
            If TypeOf want Is [Enum] Then want = Convert.ToInt32(want)
            If TypeOf got Is [Enum] Then got = Convert.ToInt32(got)
            If Not Object.Equals(want, got) Then differences.Add(String.Format("{0}: {1} <> {2}", p.Name, want, got))
        Next
        Assert.Empty(differences)
    End Sub

End Module
