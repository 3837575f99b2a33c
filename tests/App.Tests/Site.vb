Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports Npgsql

' The tests share the site's database, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the running site over HTTP (SITE_URL) and reads and writes its table directly.
''' </summary>
Public Module Site
    Public ReadOnly SiteUrl As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")
    Public ReadOnly PageUrl As String = SiteUrl & "/PharmacyStore/StoreSupplierParameter.aspx"
    Public ReadOnly Types As String() = {"CP", "DL", "QA", "RK"}
    Public ReadOnly Boxes As String() = {"Cr", "Dv", "QA", "RK"}
    Public ReadOnly Bands As String() = {"One", "Two", "Three", "Four"}

    Private Function Connect() As NpgsqlConnection
        Dim config As XDocument = XDocument.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "site.web.config"))
        Dim connection As New NpgsqlConnection(config.Descendants("add").First(Function(a) CStr(a.Attribute("name")) = "PharmacyStore").Attribute("connectionString").Value)
        connection.Open()
        Return connection
    End Function

    ''' <summary>Replaces the stored rows with the given "TYPE from to weightage" rows, in order.</summary>
    Public Sub StoreRows(ParamArray rows As String())
        Using connection As NpgsqlConnection = Connect()
            Using delete As New NpgsqlCommand("DELETE FROM STORE_SUPPLYER_EVAL_PARAMETERS", connection)
                delete.ExecuteNonQuery()
            End Using
            For Each row As String In rows
                Dim parts As String() = row.Split(" "c)
                Using insert As New NpgsqlCommand("INSERT INTO STORE_SUPPLYER_EVAL_PARAMETERS (VMC_TYPE, VMN_RANGEFROM, VMN_RANGETO, VMN_WEIGHTAGE) VALUES (@type, @fromVal, @toVal, @weightage)", connection)
                    insert.Parameters.AddWithValue("type", parts(0))
                    insert.Parameters.AddWithValue("fromVal", Integer.Parse(parts(1)))
                    insert.Parameters.AddWithValue("toVal", Integer.Parse(parts(2)))
                    insert.Parameters.AddWithValue("weightage", Integer.Parse(parts(3)))
                    insert.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>The stored rows as "TYPE from to weightage", in saved order.</summary>
    Public Function StoredRows() As String()
        Dim rows As New List(Of String)
        Using connection As NpgsqlConnection = Connect()
            Using query As New NpgsqlCommand("SELECT VMC_TYPE || ' ' || VMN_RANGEFROM || ' ' || VMN_RANGETO || ' ' || VMN_WEIGHTAGE FROM STORE_SUPPLYER_EVAL_PARAMETERS ORDER BY VMN_SLNO", connection)
                Using reader As NpgsqlDataReader = query.ExecuteReader()
                    While reader.Read()
                        rows.Add(reader.GetString(0))
                    End While
                End Using
            End Using
        End Using
        Return rows.ToArray()
    End Function

    ''' <summary>Sixteen rows, CP to RK and bands One to Four, each value telling its type and band.</summary>
    Public Function AllRows(offset As Integer) As String()
        Return Enumerable.Range(0, 16).Select(Function(i) $"{Types(i \ 4)} {offset + i * 10} {offset + i * 10 + 5} {offset + i}").ToArray()
    End Function

    Public Function NewClient() As HttpClient
        Return New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    End Function

    ''' <summary>Posts a user id to the sign-in page, which sends the client on to the page it names.</summary>
    Public Function SignIn(client As HttpClient, signInUrl As String) As HttpResponseMessage
        Return client.PostAsync(signInUrl, New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserId", "storeclerk"}})).Result
    End Function

    Public Function SignedInClient() As HttpClient
        Dim client As HttpClient = NewClient()
        SignIn(client, SiteUrl & "/SignIn.aspx")
        Return client
    End Function

    ''' <summary>The value of every input on the page, by name.</summary>
    Public Function Fields(html As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(html, "<input [^>]*>")
            Dim name As Match = Regex.Match(input.Value, "name=""([^""]*)""")
            If name.Success Then result(name.Groups(1).Value) = WebUtility.HtmlDecode(Regex.Match(input.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        Return result
    End Function

    ''' <summary>Opens the page signed in and posts it back as a click on btSaveCommonParameters, with the given fields changed.</summary>
    Public Function PostBack(changes As Dictionary(Of String, String)) As String
        Dim client As HttpClient = SignedInClient()
        Dim form As Dictionary(Of String, String) = Fields(client.GetStringAsync(PageUrl).Result)
        For Each change As KeyValuePair(Of String, String) In changes
            form(change.Key) = change.Value
        Next
        Return client.PostAsync(PageUrl, New FormUrlEncodedContent(form)).Result.Content.ReadAsStringAsync().Result
    End Function
End Module
