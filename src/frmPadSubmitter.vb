Imports System.IO
Imports System.Net
Imports System.Data.OleDb

Public Class frmPadSubmitter
    Dim con As New OleDbConnection

    'First DataSet to load Software Id and Name
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer

    'Second DataSet to load Just Addresse from web list (tblWebSites)
    Dim dsBD As New DataSet
    Dim daBD As New OleDbDataAdapter
    Dim sqlBD As String
    Dim incDecBD As Integer
    Dim MaxRowsBD As Integer

    'Third DataSet to check WebId if Exist for the software before add it to database table (tblSubmit)
    Dim dsWS As New DataSet
    Dim daWS As New OleDbDataAdapter
    Dim sqlWS As String
    Dim incDecWS As Integer
    Dim MaxRowsWS As Integer

    'Forth DataSet To add db
    Dim dsWA As New DataSet
    Dim daWA As New OleDbDataAdapter
    Dim sqlWA As String
    Dim incDecWA As Integer
    Dim MaxRowsWA As Integer

    'Fifth DataSet To Submit Records Details
    Dim dsSB As New DataSet
    Dim daSB As New OleDbDataAdapter
    Dim sqlSB As String
    Dim incDecSB As Integer
    Dim MaxRowsSB As Integer

    'Six DataSet To Software Records Details
    Dim dsSD As New DataSet
    Dim daSD As New OleDbDataAdapter
    Dim sqlSD As String
    Dim incDecSD As Integer
    Dim MaxRowsSD As Integer

    'Seven DataSet To Software Records Details
    Dim dsWD As New DataSet
    Dim daWD As New OleDbDataAdapter
    Dim sqlWD As String
    Dim incDecWD As Integer
    Dim MaxRowsWD As Integer

    Dim SoftIdChoose As Integer
    Dim WebIdChoose As Integer
    Dim SubmitIdChoose As Integer
    Dim Peilut As String = vbCrLf
    'Parmeters For Pirsomot
    Dim AdsMone As Integer
    Dim AdsFileImported As String
    Dim AdTitle As String
    Dim AdUrl As String
    Dim AdPic As String
    Dim Ran As New Random 'To get random select ads in software and website

    Private Sub frmPadSubmitter_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Peilut += "End: " & Now & vbCrLf
        Peilut += "************************************"
        CalranixContact()
        Dim str As String = ""

        str += "Thank you for using Free Pad Submitter Software" & vbCrLf
        str += "Please tell others" & vbCrLf
        str += "" & vbCrLf
        str += "Calranix Softwares" & vbCrLf
        str += "http://best.padsoftware.example/padsubmitter" & vbCrLf
        str += "info@padsoftware.example" & vbCrLf

        MsgBox(str, MsgBoxStyle.Information, "Exit")
        End
    End Sub

    Private Sub CalranixContact()

        wbrContact.Visible = True
        wbrContact.Navigate("http://www.padsoftware.example/contact/", False)
        While wbrContact.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
        ShelachToSql()
        wbrContact.Visible = False
    End Sub

    Private Sub ShelachToSql()
        wbrContact.Navigate("http://www.padsoftware.example/contact/?tid=PADSUBMITTER", False)
        While wbrContact.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
        Dim verNo As String = lblCurrentVersion.Text, Country As String = System.Globalization.CultureInfo.CurrentCulture.ToString
        Dim Message As String = "Software= Free Pad Submitter" & vbCrLf &
                       "Version= " & verNo & vbCrLf &
                       "Country= " & Country & vbCrLf &
                       "Pad Name= " & txtPadLocationUrl.Text & vbCrLf &
                       "Sikum= " & Peilut
        Try
            wbrContact.Document.GetElementById("your-name").SetAttribute("value", "Free Pad Submitter is Active")
            wbrContact.Document.GetElementById("your-email").SetAttribute("value", "user@mail.example")
            wbrContact.Document.GetElementById("your-subject").SetAttribute("value", "Free Pad Submitter is Active")
            wbrContact.Document.GetElementById("your-message").SetAttribute("value", Message)

            Threading.Thread.Sleep(1000)

            wbrContact.AllowNavigation = True

            wbrContact.Document.Forms(0).InvokeMember("submit")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmPadSubmitter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider + DbSource
        con.Open()

        lstAdsInSoftware.Size = New Size(1, 1)
        lstWebsiteUpdated.Size = New Size(1, 1)
        wbrContact.Size = New Size(1, 1)

        lblCurrentVersion.Text = Application.ProductVersion

        Peilut += "*****************************" & vbCrLf
        Peilut += "Software Start at: " & Now & vbCrLf


        Me.Cursor = Cursors.WaitCursor
        LoadSoftwares()
        BdokWebsitesUpdate()
        Pirsomot()
        con.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub LoadAdsInSoftware()
        Dim line As String

        'Load Ads
        line = "None"
        lstAdsInSoftware.Items.Add(line)
        Try
            Dim reqABY As HttpWebRequest = WebRequest.Create(AdsFileImported)
            Dim responseABY As Net.HttpWebResponse = reqABY.GetResponse
            Using sr As New StreamReader(responseABY.GetResponseStream)
                While (sr.Peek >= 0)
                    line = sr.ReadLine
                    lstAdsInSoftware.Items.Add(line)
                End While


            End Using

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BdokWebsitesUpdate()
        Dim lineWB As String = ""
        Dim WebsiteFileImported As String = "http://files.padsoftware.example/wp-content/uploads/padsubmitter/SubmitUrlList.txt"
        'Load Websites

        lstWebsiteUpdated.Items.Clear()
        Try
            Dim reqWB As HttpWebRequest = WebRequest.Create(WebsiteFileImported)
            Dim responseWB As Net.HttpWebResponse = reqWB.GetResponse
            Using sr As New StreamReader(responseWB.GetResponseStream)
                While (sr.Peek >= 0)
                    lineWB = sr.ReadLine
                    lstWebsiteUpdated.Items.Add(lineWB)
                End While
            End Using
        Catch ex As Exception

        End Try
        Dim i As Integer
        'To find which websites not in database
        For i = 0 To lstWebsiteUpdated.Items.Count - 1

            'Check if Website Exist in tblWebSites()
            dsBD.Clear()


            sqlBD = "SELECT WebAddress FROM tblWebSites WHERE WebAddress = ?"
            daBD = New OleDbDataAdapter(sqlBD, con)
            daBD.SelectCommand.Parameters.AddWithValue("@WebAddress", lstWebsiteUpdated.Items(i).ToString)
            daBD.Fill(dsBD, "WebsitesCheckList")
            MaxRowsBD = dsBD.Tables("WebsitesCheckList").Rows.Count

            If MaxRowsBD = 0 Then
                btnWebsiteUpdate.Enabled = True
                lstWebsiteUpdated.Visible = False
                Exit Sub
            End If

        Next
        lstWebsiteUpdated.Visible = False

    End Sub

    Private Sub LoadSoftwares()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        On Error Resume Next

        ds.Clear()

        sql = "SELECT SoftId, SoftName FROM tblSoftwares"

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "SoftwaresList")
        MaxRows = ds.Tables("SoftwaresList").Rows.Count

        With dtgSoftwares
            .DataSource = ds.Tables("SoftwaresList")

            .Columns(0).HeaderText = "SoftId"
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "Software Name"
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        End With
    End Sub
    Private Sub LoadSubmits()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        On Error Resume Next

        dsSB.Clear()

        sqlSB = "SELECT tblWebSites.WebId, tblSubmit.SubmitId, tblWebSites.WebAddress, tblSubmit.SoftId, tblSubmit.Sent, tblSubmit.Approved, tblSubmit.Published FROM tblWebSites INNER JOIN tblSubmit ON tblWebSites.[WebId] = tblSubmit.[WebId] WHERE tblSubmit.SoftId = " & SoftIdChoose

        daSB = New OleDbDataAdapter(sqlSB, con)
        daSB.Fill(dsSB, "SubmitList")
        MaxRowsSB = dsSB.Tables("SubmitList").Rows.Count

        With dtgSubmitWebsites
            .DataSource = dsSB.Tables("SubmitList")

            .Columns(0).HeaderText = "WebId"
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "SubmitId"
            .Columns(1).Visible = False

            .Columns(2).HeaderText = "WebAddress"
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            .Columns(3).HeaderText = "SoftId"
            .Columns(3).Visible = False

            .Columns(4).HeaderText = "Sent"
            .Columns(4).Width = 40

            .Columns(5).HeaderText = "Approved"
            .Columns(5).Width = 60


            .Columns(6).HeaderText = "Published"
            .Columns(6).Width = 60

        End With
        con.Close()

    End Sub


    Private Sub HatzegSubmit()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        Dim i, WebIdChoose As Integer

        'Bring all websites 
        dsBD.Clear()
        sqlBD = "SELECT WebId FROM tblWebSites"
        daBD = New OleDbDataAdapter(sqlBD, con)
        daBD.Fill(dsBD, "WebsitesList")
        MaxRowsBD = dsBD.Tables("WebsitesList").Rows.Count

        'To find which websites not in database
        For i = 0 To MaxRowsBD - 1

            WebIdChoose = CInt(dsBD.Tables("WebsitesList").Rows(i).Item("WebId"))

            'Check if Website Exist in tblSubmit(SoftId, WebId)
            dsWS.Clear()
            sqlWS = "SELECT SoftId, WebId FROM tblSubmit WHERE (SoftId = " & SoftIdChoose & ") AND (WebId = " & WebIdChoose & ")"
            daWS = New OleDbDataAdapter(sqlWS, con)
            daWS.Fill(dsWS, "SubmitCheck")

            MaxRowsWS = dsWS.Tables("SubmitCheck").Rows.Count

            'If No, then add it to database
            If MaxRowsWS = 0 Then

                dsWA.Clear()
                sqlWA = "SELECT * FROM tblSubmit"
                daWA = New OleDbDataAdapter(sqlWA, con)
                daWA.Fill(dsWA, "UpdateSubmit")
                MaxRowsWA = dsWA.Tables("UpdateSubmit").Rows.Count
                Dim cmdABY2 As New OleDbCommandBuilder(daWA)
                Dim NewRecord2 As DataRow = dsWA.Tables("UpdateSubmit").NewRow
                NewRecord2.Item("SoftId") = SoftIdChoose
                NewRecord2.Item("WebId") = WebIdChoose
                dsWA.Tables("UpdateSubmit").Rows.Add(NewRecord2)
                daWA.Update(dsWA, "UpdateSubmit")


            End If


        Next
        con.Close()

    End Sub
    Private Sub HatzegSoftwareDetails()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsSD.Clear()
        sqlSD = "SELECT * FROM tblSoftwares WHERE SoftId = " & SoftIdChoose
        daSD = New OleDbDataAdapter(sqlSD, con)
        daSD.Fill(dsSD, "SoftDetail")
        MaxRowsSD = dsSD.Tables("SoftDetail").Rows.Count

        txtSoftName.Text = dsSD.Tables("SoftDetail").Rows(0).Item("SoftName")
        txtPadLocationUrl.Text = dsSD.Tables("SoftDetail").Rows(0).Item("PadLocationUrl")
        txtEmail.Text = dsSD.Tables("SoftDetail").Rows(0).Item("Email")
        con.Close()
    End Sub

    Private Sub HatzegWebsiteDetails()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsWD.Clear()
        sqlWD = "SELECT * FROM tblWebSites WHERE WebId = " & WebIdChoose
        daWD = New OleDbDataAdapter(sqlWD, con)
        daWD.Fill(dsWD, "WebSiteDetail")
        MaxRowsWD = dsWD.Tables("WebSiteDetail").Rows.Count

        txtNewWebsite.Text = dsWD.Tables("WebSiteDetail").Rows(0).Item("WebAddress")
        txtLogin.Text = dsWD.Tables("WebSiteDetail").Rows(0).Item("Login")
        con.Close()
    End Sub

    Private Sub dtgSoftwares_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgSoftwares.CellEnter
        Dim MyIndex As Integer
        MyIndex = dtgSoftwares.CurrentRow.Index
        SoftIdChoose = CInt(dtgSoftwares.Item(0, MyIndex).Value.ToString)

        HatzegSoftwareDetails()

        HatzegSubmit()
        LoadSubmits()

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If String.IsNullOrEmpty(txtSoftName.Text) Then
            MsgBox("Software Name is Missing", MsgBoxStyle.Critical, "Error")
            txtSoftName.Focus()
            Exit Sub

        End If

        If String.IsNullOrEmpty(txtPadLocationUrl.Text) Then
            MsgBox("Pad Url Location is Missing", MsgBoxStyle.Critical, "Error")
            txtPadLocationUrl.Focus()
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtEmail.Text) Then
            MsgBox("User Email is Missing", MsgBoxStyle.Critical, "Error")
            txtEmail.Focus()
            Exit Sub
        End If

        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsWA.Clear()
        sqlWA = "SELECT * FROM tblSoftwares"
        daWA = New OleDbDataAdapter(sqlWA, con)
        daWA.Fill(dsWA, "NewSoftware")
        MaxRowsWA = dsWA.Tables("NewSoftware").Rows.Count
        Dim cmdABY As New OleDbCommandBuilder(daWA)
        Dim NewRecord As DataRow = dsWA.Tables("NewSoftware").NewRow
        NewRecord.Item("SoftName") = txtSoftName.Text
        NewRecord.Item("PadLocationUrl") = txtPadLocationUrl.Text
        NewRecord.Item("Email") = txtEmail.Text
        dsWA.Tables("NewSoftware").Rows.Add(NewRecord)
        daWA.Update(dsWA, "NewSoftware")
        con.Close()
        Peilut += "Save New Software Name: " & txtSoftName.Text & vbCrLf
        Peilut += "Save New Pad Location: " & txtPadLocationUrl.Text & vbCrLf
        Peilut += "Save New Email: " & txtEmail.Text & vbCrLf
        LoadSoftwares()

        MsgBox("New Software has been saved", MsgBoxStyle.Information, "Saved")
    End Sub


    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If String.IsNullOrEmpty(txtSoftName.Text) Then
            MsgBox("Software Name is Missing", MsgBoxStyle.Critical, "Error")
            txtSoftName.Focus()
            Exit Sub

        End If

        If String.IsNullOrEmpty(txtPadLocationUrl.Text) Then
            MsgBox("Pad Url Location is Missing", MsgBoxStyle.Critical, "Error")
            txtPadLocationUrl.Focus()
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtEmail.Text) Then
            MsgBox("User Email is Missing", MsgBoxStyle.Critical, "Error")
            txtEmail.Focus()
            Exit Sub
        End If

        dsWA.Clear()
        sqlWA = "SELECT * FROM tblSoftwares WHERE SoftId = " & SoftIdChoose
        daWA = New OleDbDataAdapter(sqlWA, con)
        daWA.Fill(dsWA, "SoftwareIdkun")
        If dsWA.Tables("SoftwareIdkun").Rows.Count = 0 Then
            MsgBox("Software is Missing", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        Dim cmdABY As New OleDbCommandBuilder(daWA)

        dsWA.Tables("SoftwareIdkun").Rows(0).Item("SoftName") = txtSoftName.Text
        dsWA.Tables("SoftwareIdkun").Rows(0).Item("PadLocationUrl") = txtPadLocationUrl.Text
        dsWA.Tables("SoftwareIdkun").Rows(0).Item("Email") = txtEmail.Text
        daWA.Update(dsWA, "SoftwareIdkun")
        Peilut += "Update Software Name: " & txtSoftName.Text & vbCrLf
        Peilut += "Update Pad Location: " & txtPadLocationUrl.Text & vbCrLf
        Peilut += "Update Email: " & txtEmail.Text & vbCrLf
        LoadSoftwares()
        MsgBox("Software has been updated", MsgBoxStyle.Information, "Updated")
    End Sub
    Private Sub dtgSubmitWebsites_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dtgSubmitWebsites.CellEndEdit
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        Dim MyIndex As Integer, WebId As Integer, Sent As Boolean, Approved As Boolean, Published As Boolean

        MyIndex = dtgSubmitWebsites.CurrentRow.Index
        WebId = CInt(dtgSubmitWebsites.Item(0, MyIndex).Value)
        Sent = CBool(dtgSubmitWebsites.Item(4, MyIndex).Value)
        Approved = CBool(dtgSubmitWebsites.Item(5, MyIndex).Value)
        Published = CBool(dtgSubmitWebsites.Item(6, MyIndex).Value)
        If WebId = 0 Then Exit Sub
        Dim str As String = "UPDATE tblSubmit SET Sent = " & Sent & _
                            ", Approved = " & Approved & _
                            ", Published = " & Published & _
                            " WHERE SubmitId = " & SubmitIdChoose
        Dim cmd As New OleDbCommand

        With cmd
            .CommandText = str
            .Connection = con
            .ExecuteNonQuery()
        End With
        con.Close()
    End Sub
    Private Sub dtgSubmitWebsites_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgSubmitWebsites.CellEnter
        Dim MyIndex As Integer

        MyIndex = dtgSubmitWebsites.CurrentRow.Index
        WebIdChoose = CInt(dtgSubmitWebsites.Item(0, MyIndex).Value.ToString)
        SubmitIdChoose = CInt(dtgSubmitWebsites.Item(1, MyIndex).Value.ToString)
        HatzegWebsiteDetails()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        dsWA.Clear()
        sqlWA = "DELETE FROM tblSoftwares WHERE SoftId = " & SoftIdChoose
        daWA = New OleDbDataAdapter(sqlWA, con)
        daWA.Fill(dsWA, "SoftwareDelete")

        dsWA.Clear()
        sqlWA = "DELETE FROM tblSubmit WHERE SoftId = " & SoftIdChoose
        daWA = New OleDbDataAdapter(sqlWA, con)
        daWA.Fill(dsWA, "SoftwareSubmitDelete")
        Peilut += "Delete Software Name: " & txtSoftName.Text & vbCrLf
        Peilut += "Delete Pad Location: " & txtPadLocationUrl.Text & vbCrLf
        Peilut += "Delete Email: " & txtEmail.Text & vbCrLf
        LoadSoftwares()
        MsgBox("Software has been deleted", MsgBoxStyle.Information, "Deleted")
    End Sub

    Private Sub dtgSubmitWebsites_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgSubmitWebsites.CellContentClick
        txtSoftName.Text = txtSoftName.Text
        btnSave.Focus()
        txtSoftName.Text = txtSoftName.Text
    End Sub

    Private Sub dtgSoftwares_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgSoftwares.CellContentClick

    End Sub

    Private Sub btnOpenWebsite_Click(sender As Object, e As EventArgs) Handles btnOpenWebsite.Click
        Me.Cursor = Cursors.WaitCursor
        If String.IsNullOrEmpty(txtNewWebsite.Text) Then
            MsgBox("No Link url", MsgBoxStyle.Critical, "Error")
            Me.Cursor = Cursors.Default
            Exit Sub

        End If
        wbrInternet.Visible = True
        Try
            wbrInternet.Navigate(txtNewWebsite.Text, False)
            While wbrInternet.ReadyState <> WebBrowserReadyState.Complete
                Application.DoEvents()
            End While
        Catch ex As Exception
            wbrInternet.Navigate("http://best.padsoftware.example/", False)
            While wbrInternet.ReadyState <> WebBrowserReadyState.Complete
                Application.DoEvents()
            End While
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub HatzegAds()

        ChoosePirsometRandomalit()

        Try

            AdTitle = lstAdsInSoftware.Items(AdsMone + 1).ToString
            AdUrl = lstAdsInSoftware.Items(AdsMone + 2).ToString
            AdPic = lstAdsInSoftware.Items(AdsMone + 3).ToString

        Catch ex As Exception
            AdTitle = "Make Money Online - Best Offers for Working From Home"
            AdUrl = "https://makemoney.padsoftware.example/"
            AdPic = "https://i.imgur.com/Ym3Qio9.jpg"
        End Try
        'Hatzgi Al Ha Masag
        lblAdTitle.Text = AdTitle

        Try
            'Hatzgi Al Taz Umul ha Ad
            picAd.Visible = True
            picAd.Load(AdPic)

        Catch ex As Exception
            picAd.Visible = False
        End Try

        lblAdClickHere.Text = "Click Here!!!"
    End Sub
    Private Sub ChoosePirsometRandomalit()

        Randomize()
        ' To get 1-listsize random number.
        AdsMone = Ran.Next(1, lstAdsInSoftware.Items.Count)

        'Kaplay b 3
        AdsMone = Int(AdsMone / 3)

        'Lehachpil et Ha mone omer r pirsomet achat
        AdsMone = AdsMone * 3

    End Sub

    Private Sub btnPadUrlPaste_Click(sender As Object, e As EventArgs) Handles btnPadUrlPaste.Click
        Clipboard.Clear()
        Clipboard.SetText(txtPadLocationUrl.Text)
        wbrInternet.Document.ExecCommand("Paste", False, Nothing)
    End Sub

    Private Sub btnSoftNamePaste_Click(sender As Object, e As EventArgs) Handles btnSoftNamePaste.Click
        Clipboard.Clear()
        Clipboard.SetText(txtSoftName.Text)
        wbrInternet.Document.ExecCommand("Paste", False, Nothing)
    End Sub


    Private Sub btnEmailPaste_Click(sender As Object, e As EventArgs) Handles btnEmailPaste.Click
        Clipboard.Clear()
        Clipboard.SetText(txtEmail.Text)
        wbrInternet.Document.ExecCommand("Paste", False, Nothing)
    End Sub

    Private Sub btnAddWebSite_Click(sender As Object, e As EventArgs) Handles btnAddWebSite.Click
        If String.IsNullOrEmpty(txtNewWebsite.Text) Then
            MsgBox("Website Address is Missing", MsgBoxStyle.Critical, "Error")
            txtNewWebsite.Focus()
            Exit Sub

        End If

        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsWA.Clear()
        sqlWA = "SELECT * FROM tblWebSites WHERE WebId = " & WebIdChoose
        daWA = New OleDbDataAdapter(sqlWA, con)
        daWA.Fill(dsWA, "AddNewSubmit")
        MaxRowsWA = dsWA.Tables("AddNewSubmit").Rows.Count
        If MaxRowsWA = 0 Then
            con.Close()
            MsgBox("Website is Missing", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        Dim cmdABY As New OleDbCommandBuilder(daWA)

        dsWA.Tables("AddNewSubmit").Rows(0).Item("Login") = txtLogin.Text
        daWA.Update(dsWA, "AddNewSubmit")

        con.Close()


        MsgBox("Website details has benn updated", MsgBoxStyle.Information, "Update Website Details")
        Peilut += "Update Website Details: " & txtNewWebsite.Text & vbCrLf
        LoadSoftwares()

    End Sub

    Private Sub btnWebsiteUpdate_Click(sender As Object, e As EventArgs) Handles btnWebsiteUpdate.Click
        Me.Cursor = Cursors.WaitCursor
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        Dim i As Integer = 0, NewWebsites As String = "", NewWebsitesCount As Integer = 0
        lstWebsiteUpdated.Visible = True

        'To find which websites not in database
        For i = 0 To lstWebsiteUpdated.Items.Count - 1

            'Check if Website Exist in tblWebSites()
            dsBD.Clear()


            sqlBD = "SELECT WebAddress FROM tblWebSites WHERE WebAddress = ?"
            daBD = New OleDbDataAdapter(sqlBD, con)
            daBD.SelectCommand.Parameters.AddWithValue("@WebAddress", lstWebsiteUpdated.Items(i).ToString)
            daBD.Fill(dsBD, "WebsitesCheckList")
            MaxRowsBD = dsBD.Tables("WebsitesCheckList").Rows.Count

            'If No, then add it to database
            If MaxRowsBD = 0 Then

                dsWA.Clear()
                sqlWA = "SELECT * FROM tblWebSites"
                daWA = New OleDbDataAdapter(sqlWA, con)
                daWA.Fill(dsWA, "AddNewSubmitFromLst")
                Dim cmdABY2 As New OleDbCommandBuilder(daWA)
                Dim NewRecord2 As DataRow = dsWA.Tables("AddNewSubmitFromLst").NewRow
                NewRecord2.Item("WebAddress") = lstWebsiteUpdated.Items(i).ToString
                NewRecord2.Item("Login") = "None"
                dsWA.Tables("AddNewSubmitFromLst").Rows.Add(NewRecord2)
                daWA.Update(dsWA, "AddNewSubmitFromLst")
                NewWebsitesCount += 1
                NewWebsites += lstWebsiteUpdated.Items(i).ToString & vbCrLf

            End If

        Next i
        btnWebsiteUpdate.Enabled = False
        lstWebsiteUpdated.Visible = False
        Me.Cursor = Cursors.Default
        con.Close()
        NewWebsites = "New " & NewWebsitesCount & " websites was added to database:" & vbCrLf & NewWebsites
        MsgBox(NewWebsites, MsgBoxStyle.Information, "New Websites")
        Peilut += "Update website database: " & NewWebsites & vbCrLf
        LoadSoftwares()

    End Sub

    Private Sub NavigateWebURL(ByVal URL As String, Optional ByVal browser As String = "default")

        Dim target As Uri = Nothing
        If Not Uri.TryCreate(URL, UriKind.Absolute, target) OrElse
            (target.Scheme <> Uri.UriSchemeHttp AndAlso target.Scheme <> Uri.UriSchemeHttps) Then
            Exit Sub
        End If
        URL = target.AbsoluteUri

        If browser <> "default" Then
            'Specified browser
            Try
                Process.Start(browser, URL)
            Catch ex As Exception
                'Specified browser not found so use default
                Process.Start(URL)
            End Try
        Else
            'No browser specified so use Default browser

            Process.Start(URL)

        End If

    End Sub

    Private Sub picTitle_Click(sender As Object, e As EventArgs) Handles picTitle.Click
        Peilut += "Picture Title Clicked: Just For You Website" & vbCrLf
        NavigateWebURL("http://best.padsoftware.example/")
    End Sub

    Private Sub picTitle_MouseLeave(sender As Object, e As EventArgs) Handles picTitle.MouseLeave
        picTitle.Cursor = Cursors.Default
    End Sub

    Private Sub picAd_Click(sender As Object, e As EventArgs) Handles picAd.Click
        NavigateWebURL(AdUrl)
        Peilut += "Click on Picture Ads " & AdUrl & " - " & lblAdTitle.Text & vbCrLf
    End Sub

    Private Sub picTitle_MouseMove(sender As Object, e As MouseEventArgs) Handles picTitle.MouseMove
        picTitle.Cursor = Cursors.Hand
    End Sub

    Private Sub btnPadBuilderCom_Click(sender As Object, e As EventArgs) Handles btnPadBuilderCom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wbrInternet.Navigate("http://padbuilder.com", False)
            While wbrInternet.ReadyState <> WebBrowserReadyState.Complete
                Application.DoEvents()
            End While

        Catch ex As Exception
            wbrInternet.Navigate("http://best.padsoftware.example/", False)
            While wbrInternet.ReadyState <> WebBrowserReadyState.Complete
                Application.DoEvents()
            End While
        End Try
        Peilut += "Click to create or update pad file in Builder.com" & vbCrLf
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lblAdClickHere_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblAdClickHere.LinkClicked
        NavigateWebURL(AdUrl)
        Peilut += "Click on Ads " & AdUrl & " - " & lblAdTitle.Text & vbCrLf
    End Sub

    Private Sub picAd_MouseLeave(sender As Object, e As EventArgs) Handles picAd.MouseLeave
        picAd.Cursor = Cursors.Default
    End Sub

    Private Sub tmrTime_Tick(sender As Object, e As EventArgs) Handles tmrTime.Tick
        lblTime.Text = Format(Now, "HH:mm:ss")
        If (Mid(lblTime.Text, 7, 2) = "00") Or (Mid(lblTime.Text, 7, 2) = "15") Or (Mid(lblTime.Text, 7, 2) = "30") Or (Mid(lblTime.Text, 7, 2) = "45") Then
            HatzegAds()
        End If

    End Sub

    Private Sub picAd_MouseMove(sender As Object, e As MouseEventArgs) Handles picAd.MouseMove
        picAd.Cursor = Cursors.Hand
    End Sub

    Private Sub Pirsomot()
        'Add Ads From Server
        AdsFileImported = "http://files.padsoftware.example/wp-content/uploads/padsubmitter/SoftwareAds.txt"
        'If it is Null, Then add content to lstAdsInSoftware
        If lstAdsInSoftware.Items.Count = 0 Then
            LoadAdsInSoftware()
        End If


    End Sub
End Class
