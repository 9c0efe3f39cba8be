''' <summary>
''' The eye-clinic chart templates: the template list, its groups, items and options, the chart
''' text an item writes from its options, and saved option values put back in place. (No database.)
''' </summary>
Public Class EyeClinicTemplateTests

    <Fact>
    Public Sub TemplateListHoldsTheTemplatesInOrderWithTheirSectionAndGroups()
        Dim list = Models.TemplateList.GetInstance()
        Assert.Equal({1, 2, 11, 3, 4, 5, 6, 12, 7, 8, 9, 10}, list.Select(Function(t) t.Id))
        Assert.Equal("SSSOOOOOOOAW", String.Concat(list.Select(Function(t) t.Soapw)))
        Assert.Equal({"11", "主訴（コンタクト）"}, {list(2).Name, list(2).Description})
        Assert.Equal({13}, list(7).Groups.Select(Function(g) g.Id))
        Assert.Empty(list.Where(Function(t) t.Groups.Count = 0 OrElse t.Groups.Any(Function(g) g.Items.Count = 0)).Select(Function(t) t.Id))
    End Sub

    ''' <summary>
    ''' Every item sits under its template and group with an id of its own there, each of its options
    ''' carries that path and names a property of the item, and the option set alone shows in the
    ''' item's chart text (a ticked box by its label, a text by its value).
    ''' </summary>
    <Fact>
    Public Sub EveryOptionOfEveryItemShowsInTheChartText()
        Dim faults As New List(Of String)
        For Each t As Models.Template In Models.TemplateList.GetInstance()
            For Each g As Models.Group In t.Groups
                If g.Items.Select(Function(i) i.Id).Distinct().Count() <> g.Items.Count Then faults.Add(String.Format("{0}/{1}: item ids repeat", t.Id, g.Id))
                For Each i As Models.ItemBase In g.Items
                    Dim place As String = String.Format("{0}/{1}/{2} {3}", t.Id, g.Id, i.Id, i.Name)
                    If i.TemplateId <> t.Id OrElse i.GroupId <> g.Id Then faults.Add(place & ": path")
                    For Each o As Models.Option In i.Options
                        If o.TemplateId <> t.Id OrElse o.GroupId <> g.Id OrElse o.ItemId <> i.Id Then faults.Add(place & " " & o.Name & ": path")
                        Dim fresh As Object = Activator.CreateInstance(i.GetType(), t.Id, g.Id, i.Id, i.Name, i.Description)
                        Dim p As PropertyInfo = i.GetType().GetProperty(o.Name)
                        If p Is Nothing Then
                            faults.Add(place & " " & o.Name & ": no property")
                            Continue For
                        End If
                        Dim shown As String = If(p.PropertyType Is GetType(Boolean), o.Description, "値" & o.Id)
                        p.SetValue(fresh, If(p.PropertyType Is GetType(Boolean), CObj(True), shown))
                        If Not fresh.ToString().Contains(shown) Then faults.Add(place & " " & o.Name & ": """ & fresh.ToString() & """ lacks """ & shown & """")
                    Next
                Next
            Next
        Next
        Assert.Empty(faults)
    End Sub

    <Fact>
    Public Sub ChartTextReadsTickedLabelsInListOrderAndValuesInTheirFormat()
        Dim purpose As New Models.Item1_01(1, 1, 1, "Item1_01", "受診目的")
        purpose.Option11 = True
        purpose.Option5 = True
        purpose.Option3 = True
        purpose.Option1 = True
        purpose.Option6 = "右眼"
        Assert.Equal("目薬希望、眼底、経過診察、その他（右眼）", purpose.ToString())

        Dim vision As New Models.Item3_01(3, 1, 1, "Item3_01", "Vd")
        vision.Option1 = "0.1"
        vision.Option2 = "1.2"
        vision.Option3 = "-2.00"
        vision.Option4 = "-0.50"
        vision.Option5 = "180"
        Assert.Equal("=0.1(1.2×S-2.00D cyl-0.50D A×180°)", vision.ToString())
    End Sub

    ''' <summary>
    ''' A saved value goes to the option on the same template, group, item and option ids only: a
    ''' flag stays Boolean, anything else becomes its text.
    ''' </summary>
    <Fact>
    Public Sub SetOptionValuePutsTheSavedValueOnItsPathOnly()
        Dim list = Models.TemplateList.GetInstance()
        Dim optionAt = Function(template As Integer, group As Integer, item As Integer, id As Integer) list.Single(Function(t) t.Id = template).Groups.Single(Function(g) g.Id = group).Items.Single(Function(i) i.Id = item).Options.Single(Function(o) o.Id = id)

        Models.EyeClinicTemplateUtility.SetOptionValue(New Models.Option(1, 1, 1, 3, "Option3", "") With {.Value = True}, list)
        Models.EyeClinicTemplateUtility.SetOptionValue(New Models.Option(11, 1, 1, 1, "Option1", "") With {.Value = 3}, list)
        Models.EyeClinicTemplateUtility.SetOptionValue(New Models.Option(11, 1, 99, 1, "Option1", "") With {.Value = "x"}, list)

        Assert.Equal(True, optionAt(1, 1, 1, 3).Value)
        Assert.Equal("3", optionAt(11, 1, 1, 1).Value)
        Assert.IsNotType(Of String)(optionAt(2, 1, 1, 1).Value)
        Assert.IsNotType(Of Boolean)(optionAt(1, 1, 1, 2).Value)
    End Sub

End Class
