' Stand-in for the company registry's SOAP web service, which cannot be reached from here. It
' serves GetHlutafelag and GetTengistStjornum over HTTP as SOAP 1.1 document/literal, answering
' from a registry data file such as skra.xml beside it:
'     mono Registry.exe skra.xml http://127.0.0.1:8731/
Module Registry
    ''' <summary>
    ''' Loads the registry data set from the file named by the first argument, then answers requests
    ''' on the prefix in the second, one at a time. The first element inside the SOAP Body names the
    ''' operation, and its trimmed str_Ktala and str_PassWord children are passed on; an unknown
    ''' operation gets status 404. Each answer starts from Svara, which blanks every string property
    ''' and sets Retkod: it first looks up the upper-cased access name in the Adgangur table, then
    ''' checks whether rows were found. On a nonzero code the answer carries only empty tables.
    ''' Radir scans a table comparing column text, and Gildi gives an empty string for a missing
    ''' column.
    ''' </summary>
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const Ns As String = "http://xml.valnero.example/"
    Private ReadOnly Skra As New DataSet

    Sub Main(args() As String)
        Skra.ReadXml(args(0))
        Dim listener As New HttpListener
        listener.Prefixes.Add(args(1))
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim request As New XmlDocument
            request.Load(context.Request.InputStream)
            Dim operation As XmlElement = CType(request.GetElementsByTagName("Body", SoapNs)(0).SelectSingleNode("*"), XmlElement)
            Dim kennitala As String = operation("str_Ktala", Ns).InnerText.Trim()
            Dim adgangur As String = operation("str_PassWord", Ns).InnerText.Trim()
            Dim svar As Object
            Select Case operation.LocalName
                Case "GetHlutafelag"
                    svar = Hlutafelag(kennitala, adgangur)
                Case "GetTengistStjornum"
                    svar = Stjornir(kennitala, adgangur)
                Case Else
                    context.Response.StatusCode = 404
                    context.Response.Close()
                    Continue Do
            End Select
            context.Response.ContentType = "text/xml; charset=utf-8"
            Using writer As XmlWriter = XmlWriter.Create(context.Response.OutputStream)
                writer.WriteStartElement("soap", "Envelope", SoapNs)
                writer.WriteStartElement("soap", "Body", SoapNs)
                writer.WriteStartElement(operation.LocalName & "Response", Ns)
                Dim result As New XmlRootAttribute(operation.LocalName & "Result") With {.Namespace = Ns}
                Call New XmlSerializer(svar.GetType(), result).Serialize(writer, svar)
            End Using
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' A company: its fields from its Felag row, its parties and its ISAT rows.
    ''' </summary>
    Private Function Hlutafelag(kennitala As String, adgangur As String) As XML_Hlutafelag
        Dim felog As List(Of DataRow) = Radir("Felag", "KENNITALA", kennitala)
        Dim svar As XML_Hlutafelag = Svara(Of XML_Hlutafelag)(adgangur, kennitala, felog.Count > 0)
        svar.Adilar = Safn(Skra.Tables("Adili").Clone())
        svar.ISAT = Safn(Skra.Tables("ISAT").Clone())
        If svar.Retkod <> "0" Then Return svar
        For Each dalkur As DataColumn In felog(0).Table.Columns
            Dim eiginleiki As Reflection.PropertyInfo = GetType(XML_Hlutafelag).GetProperty(dalkur.ColumnName)
            Dim texti As String = felog(0)(dalkur).ToString()
            If eiginleiki IsNot Nothing AndAlso texti <> "" Then eiginleiki.SetValue(svar, Convert.ChangeType(texti, eiginleiki.PropertyType, CultureInfo.InvariantCulture))
        Next
        svar.BROTTFELLT = If(svar.DAG_BROTTF = Date.MinValue, "0", "1")
        For Each rod As DataRow In Radir("Adili", "KENNITALA", kennitala)
            svar.Adilar.Tables(0).ImportRow(rod)
        Next
        For Each rod As DataRow In Radir("ISAT", "KENNITALA", kennitala)
            svar.ISAT.Tables(0).ImportRow(rod)
        Next
        Return svar
    End Function

    ''' <summary>
    ''' A person: name and address from their first party row, and a row for each company
    ''' where they are a party, with the first of their roles there.
    ''' </summary>
    Private Function Stjornir(kennitala As String, adgangur As String) As XML_Stjornir
        Dim adild As List(Of DataRow) = Radir("Adili", "KENNADILA", kennitala)
        Dim svar As XML_Stjornir = Svara(Of XML_Stjornir)(adgangur, kennitala, adild.Count > 0)
        Dim tafla As New DataTable("Stjornir")
        For Each dalkur As String In {"KENNITALA", "NAFNHLUTAF", "LYS_STODU", "LYS_TEGUND", "HeimFyrir", "PnrFyrir", "PostFyrir", "Brottfellt", "BrottDags"}
            tafla.Columns.Add(dalkur)
        Next
        svar.I_STJORNUM = Safn(tafla)
        If svar.Retkod <> "0" Then Return svar
        svar.KTALA_ADILA = kennitala
        svar.NafnAdila = Gildi(adild(0), "NafnADILA")
        svar.HeimiliAdila = Gildi(adild(0), "HeimADILA")
        svar.PonrAdila = Gildi(adild(0), "PnrADILA")
        svar.PostfangAdila = Gildi(adild(0), "PostADILA")
        Dim felog As New List(Of String)
        For Each rod As DataRow In adild
            If felog.Contains(Gildi(rod, "KENNITALA")) Then Continue For
            felog.Add(Gildi(rod, "KENNITALA"))
            Dim felag As DataRow = Radir("Felag", "KENNITALA", Gildi(rod, "KENNITALA"))(0)
            Dim brottfellt As String = Gildi(felag, "DAG_BROTTF")
            tafla.Rows.Add(Gildi(felag, "KENNITALA"), Gildi(felag, "STYTTHEITI"), Gildi(rod, "STODULYS"), Gildi(rod, "TEGLYSING"),
                              Gildi(felag, "LOGHEIMILI"), Gildi(felag, "PNR_LOGHEIM"), Gildi(felag, "POFANG_LOGH"), If(brottfellt = "", "N", "J"), brottfellt)
        Next
        Return svar
    End Function

    ''' <summary>
    ''' An answer with every string blank and its return code: 0, or 1 for an access name the
    ''' service does not accept, or 2 for a kennitala it does not hold, with RetLys saying which.
    ''' </summary>
    Private Function Svara(Of T As New)(adgangur As String, kennitala As String, fannst As Boolean) As T
        Dim nytt As Object = New T
        For Each eiginleiki As Reflection.PropertyInfo In GetType(T).GetProperties()
            If eiginleiki.PropertyType Is GetType(String) Then eiginleiki.SetValue(nytt, "")
        Next
        If Radir("Adgangur", "Nafn", adgangur.ToUpperInvariant()).Count = 0 Then
            nytt.Retkod = "1"
            nytt.RetLys = "Aðgangsnafnið " & adgangur & " er ekki gilt"
        ElseIf Not fannst Then
            nytt.Retkod = "2"
            nytt.RetLys = "Kennitalan " & kennitala & " finnst ekki í skránni"
        Else
            nytt.Retkod = "0"
        End If
        Return CType(nytt, T)
    End Function

    Private Function Radir(tafla As String, dalkur As String, leit As String) As List(Of DataRow)
        Radir = New List(Of DataRow)
        For Each rod As DataRow In Skra.Tables(tafla).Rows
            If Gildi(rod, dalkur) = leit Then Radir.Add(rod)
        Next
    End Function

    Private Function Gildi(rod As DataRow, dalkur As String) As String
        Return If(rod.Table.Columns.Contains(dalkur), rod(dalkur).ToString(), "")
    End Function

    Private Function Safn(tafla As DataTable) As DataSet
        Safn = New DataSet
        Safn.Tables.Add(tafla)
    End Function
End Module
