''' <summary>
''' The site that run.sh started (SITE_URL, its files at SITE_ROOT) and its database (the connection string
''' of web.config), reached as a browser and the site reach them.
''' </summary>
Module Site

    Public ReadOnly Root As String = Environment.GetEnvironmentVariable("SITE_ROOT")
    Public ReadOnly Client As New HttpClient()
    Private ReadOnly WebConfig As XDocument = XDocument.Load(Path.Combine(Root, "web.config"))

    ''' <summary>The attribute Value of the web.config entry whose attribute Key is Name.</summary>
    Public Function Setting(ByVal Key As String, ByVal Name As String, ByVal Value As String) As String
        Return WebConfig.Descendants("add").First(Function(Add) CStr(Add.Attribute(Key)) = Name).Attribute(Value).Value
    End Function

    ''' <summary>Runs SQL on the site's database (or on Database), with Values as the parameters @p0, @p1, ...</summary>
    Public Sub Sql(ByVal Text As String, ParamArray Values() As Object)
        SqlOn(Nothing, Text, Values)
    End Sub

    Public Sub SqlOn(ByVal Database As String, ByVal Text As String, ParamArray Values() As Object)
        Dim Builder As New NpgsqlConnectionStringBuilder(Setting("name", "CAS", "connectionString"))
        If Database IsNot Nothing Then Builder.Database = Database
        Using Connection As New NpgsqlConnection(Builder.ConnectionString)
            Connection.Open()
            Using Command As New NpgsqlCommand(Text, Connection)
                For Index As Integer = 0 To Values.Length - 1
                    Command.Parameters.AddWithValue("p" & Index, Values(Index))
                Next
                Command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Address(ByVal RelativeUrl As String) As String
        Return Environment.GetEnvironmentVariable("SITE_URL") & "/" & RelativeUrl
    End Function

    ''' <summary>The HTML of PatientDetls.aspx with that query string.</summary>
    Public Function GetPage(ByVal Query As String) As String
        Return Client.GetStringAsync(Address("PatientDetls.aspx" & Query)).Result
    End Function

    ''' <summary>Posts the page's form back as a browser does: its hidden and text fields, plus Fields.</summary>
    Public Function PostBack(ByVal Html As String, ParamArray Fields() As String) As String
        Dim Form As New Dictionary(Of String, String)
        For Each Input As Match In Regex.Matches(Html, "<input [^>]*>")
            Dim Type As String = Attribute(Input.Value, "type")
            If Attribute(Input.Value, "name") <> "" AndAlso (Type = "hidden" OrElse Type = "text") Then
                Form(Attribute(Input.Value, "name")) = Attribute(Input.Value, "value")
            End If
        Next
        For Index As Integer = 0 To Fields.Length - 1 Step 2
            Form(Fields(Index)) = Fields(Index + 1)
        Next
        Dim Action As String = Attribute(Regex.Match(Html, "<form [^>]*>").Value, "action")
        Return Client.PostAsync(Address(Action), New FormUrlEncodedContent(Form)).Result.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>Posts the page back with a click on the select button of the list's row of that patient.</summary>
    Public Function SelectPatient(ByVal Html As String, ByVal PtNo As String) As String
        Dim Button As String = Regex.Match(Html, "name=""([^""]*imgEdit)""[^<]*</td><td[^>]*>" & PtNo & "<").Groups(1).Value
        Return PostBack(Html, Button & ".x", "5", Button & ".y", "5")
    End Function

    Public Function Attribute(ByVal Tag As String, ByVal Name As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(Tag, "\s" & Name & "=""([^""]*)""").Groups(1).Value)
    End Function

    ''' <summary>The value of the input with that id ("" when it has none, Nothing when the page doesn't hold it).</summary>
    Public Function InputValue(ByVal Html As String, ByVal Id As String) As String
        Dim Tag As Match = Regex.Match(Html, "<(input|textarea) [^>]*id=""" & Id & """[^>]*>([^<]*)")
        If Not Tag.Success Then Return Nothing
        Return If(Tag.Groups(1).Value = "textarea", WebUtility.HtmlDecode(Tag.Groups(2).Value), Attribute(Tag.Value, "value"))
    End Function

    ''' <summary>The cells' texts of each data row of the grid with that id.</summary>
    Public Function GridRows(ByVal Html As String, ByVal Id As String) As List(Of String())
        Dim Table As String = Regex.Match(Html, "<table [^>]*id=""" & Id & """[\s\S]*?</table>").Value
        Return Regex.Matches(Table, "<tr class=""grd(Alt)?ItemStyle[\s\S]*?</tr>").Cast(Of Match)().Select(
            Function(Row) Regex.Matches(Row.Value, "<td[^>]*>([\s\S]*?)</td>").Cast(Of Match)().Select(
                Function(Cell) WebUtility.HtmlDecode(Cell.Groups(1).Value)).ToArray()).ToList()
    End Function

End Module
