' Fetches a rouble exchange rate for each currency from a daily XML rates service and uses those
' rates on the main form frmM. It fills the currency picker, shows the chosen currency's code and
' converts an amount into every other listed currency. The v fields start at the Double default 0,
' so ValuteConv divides by 0 until GetCurValute has filled them. AddValuteCb adds the rouble and
' then the 32 currencies to cbValute in v-field order. ValuteConv depends on that order, because
' it uses the picker's SelectedIndex as an index into its rate array. CheckValuteCb maps the
' selected name back to a code through the matching n and c fields.
Partial Public Class ClassFinance
    ''' <summary>
    ''' Each currency has three fields: a v field for the rate, an n field for the list name and a c
    ''' field for the code. Adding a currency means a field of each kind plus a branch in all three
    ''' methods and a rate in ValuteConv. A v field stays 0 until GetCurValute finds its code, and
    ''' keeps its last value if a later response lacks that code.
    ''' </summary>
    Public vAUD As Double
    Public vAZN As Double
    Public vAMD As Double
    Public vBYR As Double
    Public vBGN As Double
    Public vBRL As Double
    Public vHUF As Double
    Public vKRW As Double
    Public vDKK As Double
    Public vUSD As Double
    Public vEUR As Double
    Public vINR As Double
    Public vKZT As Double
    Public vCAD As Double
    Public vKGS As Double
    Public vCNY As Double
    Public vMDL As Double
    Public vTMT As Double
    Public vNOK As Double
    Public vPLN As Double
    Public vRON As Double
    Public vSGD As Double
    Public vTJS As Double
    Public vTRY As Double
    Public vUZS As Double
    Public vUAH As Double
    Public vGBP As Double
    Public vCZK As Double
    Public vSEK As Double
    Public vCHF As Double
    Public vZAR As Double
    Public vJPY As Double
    ''' <summary>
    ''' The n strings are both the picker's item texts and the keys that CheckValuteCb compares
    ''' against, so editing one text changes both uses together; if two texts were equal,
    ''' CheckValuteCb would show the code of the later branch.
    ''' </summary>
    Public nRUR As String = "Российский рубль"
    Public nAUD As String = "Австралийский доллар"
    Public nAZN As String = "Азербайджанский манат"
    Public nAMD As String = "Армянский драм"
    Public nBYR As String = "Белорусский рубль"
    Public nBGN As String = "Болгарский лев"
    Public nBRL As String = "Бразильский реал"
    Public nHUF As String = "Венгерский форинт"
    Public nKRW As String = "Вон Республики Корея"
    Public nDKK As String = "Датская крона"
    Public nUSD As String = "Доллар США"
    Public nEUR As String = "Евро"
    Public nINR As String = "Индийская рупия"
    Public nKZT As String = "Казахстанский тенге"
    Public nCAD As String = "Канадский доллар"
    Public nKGS As String = "Киргизский сом"
    Public nCNY As String = "Китайский юань"
    Public nMDL As String = "Молдавский лей"
    Public nTMT As String = "Новый туркменский манат"
    Public nNOK As String = "Норвежская крона"
    Public nPLN As String = "Польский злотый"
    Public nRON As String = "Румынский лей"
    Public nSGD As String = "Сингапурский доллар"
    Public nTJS As String = "Таджикский сомони"
    Public nTRY As String = "Турецкая лира"
    Public nUZS As String = "Узбекский сум"
    Public nUAH As String = "Украинская гривна"
    Public nGBP As String = "Фунт стерлингов Соединенного Королевства"
    Public nCZK As String = "Чешская крона"
    Public nSEK As String = "Шведская крона"
    Public nCHF As String = "Швейцарский франк"
    Public nZAR As String = "Южноафриканский рэнд"
    Public nJPY As String = "Японская иена"
    ''' <summary>
    ''' The c strings are only written to frmM.lblCheckValute; none of them is used to look up a
    ''' rate.
    ''' </summary>
    Public cRUR As String = "RUR"
    Public cAUD As String = "AUD"
    Public cAZN As String = "AZN"
    Public cAMD As String = "AMD"
    Public cBYR As String = "BYR"
    Public cBGN As String = "BGN"
    Public cBRL As String = "BRL"
    Public cHUF As String = "HUF"
    Public cKRW As String = "KRW"
    Public cDKK As String = "DKK"
    Public cUSD As String = "USD"
    Public cEUR As String = "EUR"
    Public cINR As String = "INR"
    Public cKZT As String = "KZT"
    Public cCAD As String = "CAD"
    Public cKGS As String = "KGS"
    Public cCNY As String = "CNY"
    Public cMDL As String = "MDL"
    Public cTMT As String = "TMT"
    Public cNOK As String = "NOK"
    Public cPLN As String = "PLN"
    Public cRON As String = "RON"
    Public cSGD As String = "SGD"
    Public cTJS As String = "TJS"
    Public cTRY As String = "TRY"
    Public cUZS As String = "UZS"
    Public cUAH As String = "UAH"
    Public cGBP As String = "GBP"
    Public cCZK As String = "CZK"
    Public cSEK As String = "SEK"
    Public cCHF As String = "CHF"
    Public cZAR As String = "ZAR"
    Public cJPY As String = "JPY"

    ''' <summary>
    ''' Downloads the rate list for the date in frmM.dtpValuteDate and stores roubles per unit in
    ''' each v field whose numeric code appears in it. The call blocks its caller until the download
    ''' and parse finish.
    ''' </summary>
    Public Sub GetCurValute()
        Dim ValuteUrl As String
        ' The service reads the date as day/month/year, whatever the current culture's format.
        ValuteUrl = "http://www.cbr.ru/scripts/XML_daily.asp?date_req=" & frmM.dtpValuteDate.Value.ToString("dd\/MM\/yyyy")
        Dim ValuteXmlDoc As New Xml.XmlDataDocument
        ' With no resolver, Load does not fetch any external DTD or entity that the downloaded
        ' document refers to, so parsing uses only the bytes received.
        ValuteXmlDoc.XmlResolver = Nothing
        Dim ValuteXmlNode As Xml.XmlNodeList
        Dim WebClient As New System.Net.WebClient
        Dim myStream As System.IO.MemoryStream
        Dim Response As Byte()
        ' Using disposes the client as soon as the bytes are in memory; parsing happens afterwards
        ' from the byte array.
        Using WebClient
            ' A network or HTTP error throws WebException here, before any v field has changed.
            Response = WebClient.DownloadData(ValuteUrl)
        End Using
        ' Loading from bytes rather than from a decoded string lets the XML reader take the
        ' character encoding from the document's own declaration.
        myStream = New System.IO.MemoryStream(Response)
        ValuteXmlDoc.Load(myStream)
        ' Matches Valute elements at any depth, in document order; an empty list skips the loop
        ' and leaves every v field as it was.
        ValuteXmlNode = ValuteXmlDoc.GetElementsByTagName("Valute")
        ' Example: a node with nominal 10 and rate text 12,5 becomes 12.5 / 10 = 1.25 roubles per
        ' unit on a culture whose sep is a period. A nominal of 0 gives Infinity instead of an
        ' exception, because the quotient is Double division.
        For i As Integer = 0 To ValuteXmlNode.Count - 1
            ' Fields are read by position: child 0 must be the numeric code, child 2 the nominal
            ' and child 4 the rate text, the roubles for that nominal (e.g. 100 yen), so the rate of
            ' one unit is their quotient. A node with fewer than five children throws here. The
            ' service writes the rate with a decimal comma, which is rewritten to the current
            ' culture's decimal separator (sep) that the implicit string-to-Double conversion reads.
            ' Text that does not parse throws InvalidCastException, and fields set earlier in the
            ' loop keep their new values.
            Dim Rate As Double = Replace(ValuteXmlNode(i).ChildNodes.Item(4).InnerText.Trim, ",", frmM.sep) / ValuteXmlNode(i).ChildNodes.Item(2).InnerText.Trim
            ' Codes are compared as exact text after Trim, leading zeros included, so 036 sets
            ' vAUD but 36 would match nothing. Each test is a separate If rather than ElseIf, so
            ' every node runs all 32 comparisons. A code found in no branch is skipped, but its
            ' Rate has already been computed and must still parse. If two nodes carry the same
            ' code, the later node's rate wins.
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "036" Then
                vAUD = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "944" Then
                vAZN = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "051" Then
                vAMD = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "974" Then
                vBYR = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "975" Then
                vBGN = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "986" Then
                vBRL = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "348" Then
                vHUF = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "410" Then
                vKRW = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "208" Then
                vDKK = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "840" Then
                vUSD = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "978" Then
                vEUR = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "356" Then
                vINR = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "398" Then
                vKZT = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "124" Then
                vCAD = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "417" Then
                vKGS = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "156" Then
                vCNY = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "498" Then
                vMDL = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "934" Then
                vTMT = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "578" Then
                vNOK = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "985" Then
                vPLN = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "946" Then
                vRON = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "702" Then
                vSGD = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "972" Then
                vTJS = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "949" Then
                vTRY = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "860" Then
                vUZS = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "980" Then
                vUAH = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "826" Then
                vGBP = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "203" Then
                vCZK = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "752" Then
                vSEK = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "756" Then
                vCHF = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "710" Then
                vZAR = Rate
            End If
            If ValuteXmlNode(i).ChildNodes.Item(0).InnerText.Trim = "392" Then
                vJPY = Rate
            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends 33 names, the rouble first and then the v-field order, which is the index order
    ''' ValuteConv reads through SelectedIndex. The list is not cleared first, so a second call adds
    ''' a copy at indexes 33 to 65, and those indexes have no entry in ValuteConv's rate array.
    ''' </summary>
    Public Sub AddValuteCb()
        ' The rouble at index 0 has no v field; ValuteConv gives it the fixed rate 1.
        frmM.cbValute.Items.Add(nRUR)
        frmM.cbValute.Items.Add(nAUD)
        frmM.cbValute.Items.Add(nAZN)
        frmM.cbValute.Items.Add(nAMD)
        frmM.cbValute.Items.Add(nBYR)
        frmM.cbValute.Items.Add(nBGN)
        frmM.cbValute.Items.Add(nBRL)
        frmM.cbValute.Items.Add(nHUF)
        frmM.cbValute.Items.Add(nKRW)
        frmM.cbValute.Items.Add(nDKK)
        frmM.cbValute.Items.Add(nUSD)
        frmM.cbValute.Items.Add(nEUR)
        frmM.cbValute.Items.Add(nINR)
        frmM.cbValute.Items.Add(nKZT)
        frmM.cbValute.Items.Add(nCAD)
        frmM.cbValute.Items.Add(nKGS)
        frmM.cbValute.Items.Add(nCNY)
        frmM.cbValute.Items.Add(nMDL)
        frmM.cbValute.Items.Add(nTMT)
        frmM.cbValute.Items.Add(nNOK)
        frmM.cbValute.Items.Add(nPLN)
        frmM.cbValute.Items.Add(nRON)
        frmM.cbValute.Items.Add(nSGD)
        frmM.cbValute.Items.Add(nTJS)
        frmM.cbValute.Items.Add(nTRY)
        frmM.cbValute.Items.Add(nUZS)
        frmM.cbValute.Items.Add(nUAH)
        frmM.cbValute.Items.Add(nGBP)
        frmM.cbValute.Items.Add(nCZK)
        frmM.cbValute.Items.Add(nSEK)
        frmM.cbValute.Items.Add(nCHF)
        frmM.cbValute.Items.Add(nZAR)
        frmM.cbValute.Items.Add(nJPY)
    End Sub

    ''' <summary>
    ''' Shows in frmM.lblCheckValute the code whose n field equals the selected item. The names are
    ''' all distinct, so at most one branch assigns. With no selection, or with a text that matches
    ''' none of them, the label keeps its previous value.
    ''' </summary>
    Public Sub CheckValuteCb()
        ' SelectedItem is an Object, so the = here is a late-bound comparison against the string.
        ' The item must equal the n field exactly, which holds because AddValuteCb added these
        ' same fields.
        If frmM.cbValute.SelectedItem = nRUR Then
            frmM.lblCheckValute.Text = cRUR
        End If
        If frmM.cbValute.SelectedItem = nAUD Then
            frmM.lblCheckValute.Text = cAUD
        End If
        If frmM.cbValute.SelectedItem = nAZN Then
            frmM.lblCheckValute.Text = cAZN
        End If
        If frmM.cbValute.SelectedItem = nAMD Then
            frmM.lblCheckValute.Text = cAMD
        End If
        If frmM.cbValute.SelectedItem = nBYR Then
            frmM.lblCheckValute.Text = cBYR
        End If
        If frmM.cbValute.SelectedItem = nBGN Then
            frmM.lblCheckValute.Text = cBGN
        End If
        If frmM.cbValute.SelectedItem = nBRL Then
            frmM.lblCheckValute.Text = cBRL
        End If
        If frmM.cbValute.SelectedItem = nHUF Then
            frmM.lblCheckValute.Text = cHUF
        End If
        If frmM.cbValute.SelectedItem = nKRW Then
            frmM.lblCheckValute.Text = cKRW
        End If
        If frmM.cbValute.SelectedItem = nDKK Then
            frmM.lblCheckValute.Text = cDKK
        End If
        If frmM.cbValute.SelectedItem = nUSD Then
            frmM.lblCheckValute.Text = cUSD
        End If
        If frmM.cbValute.SelectedItem = nEUR Then
            frmM.lblCheckValute.Text = cEUR
        End If
        If frmM.cbValute.SelectedItem = nINR Then
            frmM.lblCheckValute.Text = cINR
        End If
        If frmM.cbValute.SelectedItem = nKZT Then
            frmM.lblCheckValute.Text = cKZT
        End If
        If frmM.cbValute.SelectedItem = nCAD Then
            frmM.lblCheckValute.Text = cCAD
        End If
        If frmM.cbValute.SelectedItem = nKGS Then
            frmM.lblCheckValute.Text = cKGS
        End If
        If frmM.cbValute.SelectedItem = nCNY Then
            frmM.lblCheckValute.Text = cCNY
        End If
        If frmM.cbValute.SelectedItem = nMDL Then
            frmM.lblCheckValute.Text = cMDL
        End If
        If frmM.cbValute.SelectedItem = nTMT Then
            frmM.lblCheckValute.Text = cTMT
        End If
        If frmM.cbValute.SelectedItem = nNOK Then
            frmM.lblCheckValute.Text = cNOK
        End If
        If frmM.cbValute.SelectedItem = nPLN Then
            frmM.lblCheckValute.Text = cPLN
        End If
        If frmM.cbValute.SelectedItem = nRON Then
            frmM.lblCheckValute.Text = cRON
        End If
        If frmM.cbValute.SelectedItem = nSGD Then
            frmM.lblCheckValute.Text = cSGD
        End If
        If frmM.cbValute.SelectedItem = nTJS Then
            frmM.lblCheckValute.Text = cTJS
        End If
        If frmM.cbValute.SelectedItem = nTRY Then
            frmM.lblCheckValute.Text = cTRY
        End If
        If frmM.cbValute.SelectedItem = nUZS Then
            frmM.lblCheckValute.Text = cUZS
        End If
        If frmM.cbValute.SelectedItem = nUAH Then
            frmM.lblCheckValute.Text = cUAH
        End If
        If frmM.cbValute.SelectedItem = nGBP Then
            frmM.lblCheckValute.Text = cGBP
        End If
        If frmM.cbValute.SelectedItem = nCZK Then
            frmM.lblCheckValute.Text = cCZK
        End If
        If frmM.cbValute.SelectedItem = nSEK Then
            frmM.lblCheckValute.Text = cSEK
        End If
        If frmM.cbValute.SelectedItem = nCHF Then
            frmM.lblCheckValute.Text = cCHF
        End If
        If frmM.cbValute.SelectedItem = nZAR Then
            frmM.lblCheckValute.Text = cZAR
        End If
        If frmM.cbValute.SelectedItem = nJPY Then
            frmM.lblCheckValute.Text = cJPY
        End If
    End Sub

    ''' <summary>
    ''' Converts the amount in frmM.txtValValute, in the currency chosen in frmM.cbValute (the
    ''' rouble first, then the v fields in their order), into each currency of frmM.lvValuteConv's
    ''' rows, which stand in the order of the v fields, rounded to frmM.nudValuteRound digits.
    ''' </summary>
    Public Sub ValuteConv()
        ' Roubles per unit, the rouble's own rate 1 first, so an index of cbValute is an index here.
        Dim Rates() As Double = {1, vAUD, vAZN, vAMD, vBYR, vBGN, vBRL, vHUF, vKRW, vDKK, vUSD, vEUR, vINR, vKZT, vCAD, vKGS, vCNY, vMDL, vTMT, vNOK, vPLN, vRON, vSGD, vTJS, vTRY, vUZS, vUAH, vGBP, vCZK, vSEK, vCHF, vZAR, vJPY}
        ' Example: 10 units of a currency whose rate is 90 become 900 roubles. With nothing
        ' selected, SelectedIndex is -1 and Rates throws IndexOutOfRangeException. Text that CDbl
        ' cannot read throws InvalidCastException before any row changes.
        Dim Roubles As Double = CDbl(frmM.txtValValute.Text) * Rates(frmM.cbValute.SelectedIndex)
        ' Row i takes its target rate from Rates(i + 1), which skips the rouble, so rows 0 to 31
        ' line up with AUD through JPY. lvValuteConv needs at least 32 rows, each with a second
        ' subitem, or the indexing throws partway through.
        For i As Integer = 0 To 31
            ' Continuing the example, 900 roubles at a target rate of 12 give 75. A target still
            ' at 0 shows Infinity, and 0/0 shows NaN, since Double division does not throw.
            ' Math.Round rounds half to even by default, so 0.125 at two digits shows 0.12. The
            ' Double is turned into text with the current culture's format.
            frmM.lvValuteConv.Items(i).SubItems(1).Text = Math.Round(Roubles / Rates(i + 1), frmM.nudValuteRound)
        Next
    End Sub
End Class
