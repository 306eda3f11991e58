' Wraps calls to a CRM web service for a queue manager. It builds an authenticated client, reads
' metadata, resolves contacts and names from e-mail addresses, turns HTML into plain text, sends
' mail over SMTP or as CRM e-mail activities, and routes e-mails and cases between queues. Every
' call to the main CRM service goes through GetCrmService, which builds the client once per
' CRMHelper instance from application settings and then reuses it. GetOrgInfo and GetAttribute
' cache their results in instance fields the same way. GetPartFromEMail feeds ResolveNames, and
' ResolveParentAccount reports its outcome through SendNetMail.
Imports System.Configuration
Imports System.Net
Imports Microsoft.VisualBasic.Strings
Imports System.Text.RegularExpressions
Imports System.Net.Mail
Imports QueueManager.Helper.CRM
Imports QueueManager.Helper.CRMMeta
Imports QueueManager.Helper.CRMDisco

Namespace QueueManager.Helper
Public Class CRMHelper

    ''' <summary>
    ''' Holds the first and last name that ResolveNames extracts from a display name or e-mail
    ''' address; either field may be Nothing.
    ''' </summary>
    Structure NameStruct
        Public FirstName As String
        Public LastName As String
    End Structure

    ''' <summary>
    ''' Client built lazily by GetCrmService and reused for the lifetime of this instance; once set
    ''' it is never rebuilt, so changed settings only take effect on a new CRMHelper.
    ''' </summary>
    Private _objCrm As CrmService
    ''' <summary>
    ''' Organization record cached by GetOrgInfo after the first lookup.
    ''' </summary>
    Private _objOrg As organization

    Dim _intDescLength As Integer

    ''' <summary>
    ''' Entity metadata cache keyed by entity logical name, filled by GetAttribute so each entity is
    ''' fetched from the metadata service at most once per instance.
    ''' </summary>
    Private _objMeta As New Collection

    Public Function GetCrmService() As CrmService

        ' Returning the cached client avoids repeating the authentication round trips below on
        ' every call.
        If Not _objCrm Is Nothing Then Return _objCrm

        ' A setting pointing at the discovery service selects ticket-based sign-in; any other URL
        ' is treated as the CRM service itself and uses Windows credentials. The crmserviceurl
        ' setting must be present, or ToLower fails on Nothing.
        If ConfigurationManager.AppSettings("crmserviceurl").ToLower.Contains("crmdiscoveryservice.asmx") Then

            Dim objDisco As New CrmDiscoveryService
            objDisco.Url = ConfigurationManager.AppSettings("crmserviceurl")

            ' Ticket flow: fetch the sign-in policy, log on with it to get a logon ticket,
            ' exchange that for a CRM ticket for the configured organization, and only then build
            ' the client, since each step consumes the previous step's output.
            Dim objPReq As New RetrievePolicyRequest
            Dim objPRes As RetrievePolicyResponse = DirectCast(objDisco.Execute(objPReq), RetrievePolicyResponse)

            Dim objLogon As New QueueManager.Helper.Passport.LogonManager

            Dim TicketCRM As String
            ' Finally disposes the logon manager even when the logon throws; the exception still
            ' reaches the caller.
            Try
                TicketCRM = objLogon.Logon(ConfigurationManager.AppSettings("username"), _
                                           ConfigurationManager.AppSettings("password"), _
                                           "crm.dynamics.com", objPRes.Policy, "Production")
            Finally
                objLogon.Dispose()
            End Try

            Dim objCRMTicketRequest As New RetrieveCrmTicketRequest
            objCRMTicketRequest.OrganizationName = ConfigurationManager.AppSettings("organization")
            objCRMTicketRequest.PassportTicket = TicketCRM
            Dim objCRMTicketResponse = DirectCast(objDisco.Execute(objCRMTicketRequest), RetrieveCrmTicketResponse)

            Dim objCRMAuth As New Helper.CRM.CrmAuthenticationToken
            objCRMAuth.AuthenticationType = 1
            objCRMAuth.OrganizationName = ConfigurationManager.AppSettings("organization")
            objCRMAuth.CrmTicket = objCRMTicketResponse.CrmTicket

            _objCrm = New Helper.CRM.CrmService
            ' The service URL comes from the organization details in the ticket response, not from
            ' the setting, which only addressed the discovery service.
            _objCrm.Url = objCRMTicketResponse.OrganizationDetail.CrmServiceUrl
            _objCrm.CrmAuthenticationTokenValue = objCRMAuth
        Else
            Dim objCRMAuth As New Helper.CRM.CrmAuthenticationToken
            objCRMAuth.AuthenticationType = 0
            objCRMAuth.OrganizationName = ConfigurationManager.AppSettings("organization")

            _objCrm = New Helper.CRM.CrmService
            ' Credentials come from the username, password and domain settings; PreAuthenticate
            ' lets later requests send them without waiting for a challenge each time.
            _objCrm.PreAuthenticate = True
            _objCrm.Credentials = New NetworkCredential(ConfigurationManager.AppSettings("username"), _
                                                        ConfigurationManager.AppSettings("password"), _
                                                        ConfigurationManager.AppSettings("domain"))

            _objCrm.Url = ConfigurationManager.AppSettings("crmserviceurl")

            _objCrm.CrmAuthenticationTokenValue = objCRMAuth

        End If

        Return _objCrm

    End Function

    Public Function GetOrgInfo() As organization
        ' Runs at most one WhoAmI and one retrieve per instance; later calls reuse the cached
        ' record.
        If _objOrg IsNot Nothing Then Return _objOrg
        Dim objWho As New WhoAmIRequest
        Dim objWhoRes As WhoAmIResponse

        objWhoRes = DirectCast(GetCrmService().Execute(objWho), WhoAmIResponse)
        ' Passing Nothing for the columns makes GetSingleData fetch all attributes of the
        ' organization.
        _objOrg = DirectCast(GetSingleData(EntityName.organization.ToString, objWhoRes.OrganizationId, Nothing), organization)
        Return _objOrg
    End Function

    ''' <summary>
    ''' Builds a new metadata client on every call; unlike GetCrmService it is not cached and always
    ''' uses credential-based sign-in, whatever the crmserviceurl setting points at.
    ''' </summary>
    Public Function GetMetadata() As MetadataService
        Dim objMeta As New MetadataService

        Dim objCRMAuth As New CRMMeta.CrmAuthenticationToken
        objCRMAuth.AuthenticationType = 0
        objCRMAuth.OrganizationName = ConfigurationManager.AppSettings("organization")

        objMeta.CrmAuthenticationTokenValue = objCRMAuth
        objMeta.PreAuthenticate = True
        objMeta.Credentials = New NetworkCredential(ConfigurationManager.AppSettings("username"), _
                                                    ConfigurationManager.AppSettings("password"), _
                                                    ConfigurationManager.AppSettings("domain"))

        ' Derives the metadata endpoint from the CRM service URL: for example
        ' '.../2007/CrmService.asmx' is lowercased to '.../2007/crmservice.asmx' and becomes
        ' '.../2007/metadataservice.asmx'. A URL without 'crmservice.asmx' is left unchanged apart
        ' from case.
        objMeta.Url = ConfigurationManager.AppSettings("crmserviceurl").ToLower.Replace("crmservice.asmx", "metadataservice.asmx")
        GetMetadata = objMeta
    End Function

    Public Function GetAttribute(ByVal TheEntity As String, ByVal Name As String) As AttributeMetadata
        ' The Contains check keeps a second Add with the same key from throwing, so metadata for
        ' an entity is requested only on its first lookup.
        If Not _objMeta.Contains(TheEntity) Then
            Dim objReqTo As New RetrieveEntityRequest
            objReqTo.LogicalName = TheEntity
            ' EntityItems.All brings back the attribute definitions along with the entity, which
            ' the loop below needs.
            objReqTo.EntityItems = EntityItems.All

            Dim objRes As RetrieveEntityResponse
            objRes = DirectCast(GetMetadata.Execute(objReqTo), RetrieveEntityResponse)
            _objMeta.Add(objRes.EntityMetadata, TheEntity)
        End If

        ' Linear, case-insensitive search by logical name; Nothing is returned when the entity has
        ' no such attribute. A failing metadata request throws out of this method and caches
        ' nothing.
        For Each objMeta As AttributeMetadata In DirectCast(_objMeta(TheEntity), EntityMetadata).Attributes
            If objMeta.LogicalName.ToLower = Name.ToLower Then Return objMeta
        Next

        Return Nothing
    End Function

    Public Function ResolveParentAccount(ByVal Contact As contact, ByVal Address As String, ByVal ResolveMailTo As String, ByVal ResolveMailFrom As String) As contact
        Dim strSearchEMail As String

        Dim objParent As Customer

        Dim objQuery As New QueryExpressionHelper(EntityName.contact.ToString)
        ' Any address without exactly one '@' is left unresolved.
        If Address.Split("@"c).Length = 2 Then
            strSearchEMail = "%@" & Address.Split("@"c)(1)
        Else
            Return Contact
        End If

        objQuery.Columns.AddColumns("parentcustomerid")
        ' Only the first page of at most 10 matching contacts is examined, so a different parent
        ' on a contact beyond them is not seen.
        objQuery.PageInfo = New PagingInfo
        objQuery.PageInfo.Count = 10
        objQuery.PageInfo.PageNumber = 1
        objQuery.Criteria.FilterOperator = LogicalOperator.And

        objQuery.Criteria.Conditions.AddCondition("emailaddress1", ConditionOperator.Like, strSearchEMail)

        Dim objBE As BusinessEntityCollection
        ' A failed query is logged and treated as no match, so the caller still gets the contact
        ' back.
        Try
            objBE = GetCrmService.RetrieveMultiple(objQuery.Query)
        Catch ex As Exception
            LogHelper.Log("Error retrieving contacts when resolving parent account.", ex, LogHelper.LogType.Exception)
            Return Contact
        End Try

        For Each objContact As contact In objBE.BusinessEntities
            If Not objContact.parentcustomerid Is Nothing Then
                ' Contacts without a parent are skipped; the first parent seen becomes the
                ' candidate, and any later different parent ends the search.
                If objParent Is Nothing Then
                    objParent = objContact.parentcustomerid
                Else
                    If objParent.Value <> objContact.parentcustomerid.Value Then

                        ' Report mails go out only when a recipient is configured, and a mail
                        ' failure is logged without affecting the result.
                        If Not String.IsNullOrEmpty(ResolveMailTo) Then
                            Try
                                Me.SendNetMail("CRM Queue Manager parent account matching (failed)", _
                                               String.Format("More than one account was found for contact '{0}'. Accounts found: {1}{2}{3}{4}", _
                                                             Contact.emailaddress1, vbCrLf & vbCrLf, objParent.name, vbCrLf, objContact.parentcustomerid.name), _
                                               ResolveMailTo, "", ResolveMailFrom, False)
                            Catch ex As Exception
                                LogHelper.Log("Error sending resolve mail (1).", ex, LogHelper.LogType.Exception)
                            End Try
                        End If

                        Return Contact

                    End If
                End If
            End If
        Next


        If Not objParent Is Nothing Then

            ' A fresh Customer carries over only the type and value of the matched parent, not its
            ' name.
            Contact.parentcustomerid = New Customer
            Contact.parentcustomerid.type = objParent.type
            Contact.parentcustomerid.Value = objParent.Value

            If Not String.IsNullOrEmpty(ResolveMailTo) Then
                Try
                    Me.SendNetMail("CRM Queue Manager parent account matching (success)", _
                                   String.Format("Automatically matched parent account for contact '{0} {1} ({2})'. Accounts is set to '{3}'.", _
                                                 Contact.firstname, Contact.lastname, Contact.emailaddress1, objParent.name), _
                                   ResolveMailTo, "", ResolveMailFrom, False)
                Catch ex As Exception
                    LogHelper.Log("Error sending resolve mail (2).", ex, LogHelper.LogType.Exception)
                End Try
            End If


        End If

        Return Contact
    End Function

    Public Function GetPartFromEMail(ByVal Address As String, ByVal TypeToReturn As PartType) As String
        Dim strTemp As String
        Dim strFirstPart As String
        Dim strLastPart As String

        strTemp = Address.Trim
        If strTemp.IndexOf("@") < 0 Then Return ""
        strFirstPart = strTemp.Substring(0, strTemp.IndexOf("@"))
        ' Removes the local part and the '@' to leave the domain.
        strLastPart = strTemp.Replace(strFirstPart & "@", "")

        Dim strReturn As String
        Select Case TypeToReturn
            Case PartType.FirstName
                ' IndexOf('.') > 0 needs a dot after the first character, so a local part such as
                ' '.john' is handled as having no dot.
                If strFirstPart.IndexOf(".") > 0 Then
                    ' strLastPart is reused here for the text before the dot, so the domain is no
                    ' longer available in this branch.
                    strLastPart = StrConv(strFirstPart.Substring(0, strFirstPart.IndexOf(".")), _
                                                     VbStrConv.ProperCase)
                    strFirstPart = StrConv(strFirstPart.Substring(strFirstPart.IndexOf(".") + 1, strFirstPart.Length - strFirstPart.IndexOf(".") - 1), _
                                           VbStrConv.ProperCase)
                    strReturn = strLastPart & " " & strFirstPart
                Else
                    strReturn = StrConv(strFirstPart, VbStrConv.ProperCase)
                End If
                Return strReturn.Trim
            Case PartType.LastName
                If strFirstPart.IndexOf(".") > 0 Then
                    strReturn = StrConv(strFirstPart.Substring(0, strFirstPart.IndexOf(".")), _
                                                          VbStrConv.ProperCase)
                Else
                    strReturn = ""
                End If
                Return strReturn.Trim
            Case PartType.FirstNameTrunc
                If strFirstPart.IndexOf(".") > 0 Then
                    strReturn = StrConv(strFirstPart.Substring(strFirstPart.IndexOf(".") + 1, strFirstPart.Length - strFirstPart.IndexOf(".") - 1), _
                                       VbStrConv.ProperCase)
                Else
                    strReturn = StrConv(strFirstPart, VbStrConv.ProperCase)
                End If
                Return strReturn.Trim
            Case PartType.LastNameTrunc
                ' For the domain, the text before its first dot is used; 'mail.example.com' yields
                ' 'Mail'.
                If strLastPart.IndexOf(".") > 0 Then
                    strReturn = StrConv(strLastPart.Substring(0, strLastPart.IndexOf(".")), _
                                           VbStrConv.ProperCase)
                Else
                    strReturn = StrConv(strLastPart, VbStrConv.ProperCase)
                End If
                Return strReturn.Trim
            Case PartType.Web
                Return "http://www." & strLastPart
            Case Else
                Return ""
        End Select


    End Function

    ''' <summary>
    ''' Converts HTML to plain text with regular expressions, mapping cell tags to tabs and
    ''' line-level tags to carriage returns. Example: '&lt;p&gt;Hi&lt;/p&gt;&lt;br&gt;there' becomes
    ''' CR CR 'Hi' CR 'there', and after the final collapsing CR 'Hi' CR 'there'. Any exception,
    ''' including a Nothing Source, is logged as a warning and Source is returned unchanged.
    ''' </summary>
    Public Function CleanHTML(ByVal Source As String) As String
        Try
            Dim strTemp As String

            ' Line breaks become spaces first so that '.' in the patterns below, which does not
            ' match a newline by default, can span blocks split over several lines; the output's
            ' own breaks then come only from tags.
            strTemp = Source.Replace(vbCr, " ")
            strTemp = strTemp.Replace(vbLf, " ")
            strTemp = strTemp.Replace(vbTab, String.Empty)

            strTemp = Regex.Replace(strTemp, "( )+", " ")

            ' Opening and closing tags are normalised before removal so attributes and spaces do
            ' not block the match. The greedy ".*" removes everything from the first opening head
            ' tag to the last closing one; the lazy ".*?" removes each script and style block on
            ' its own.
            strTemp = Regex.Replace(strTemp, "<( )*head([^>])*>", "<head>", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(<( )*(/)( )*head( )*>)", "</head>", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(<head>).*(</head>)", String.Empty, RegexOptions.IgnoreCase)

            strTemp = Regex.Replace(strTemp, "<( )*script([^>])*>", "<script>", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(<( )*(/)( )*script( )*>)", "</script>", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(<script>).*?(</script>)", String.Empty, RegexOptions.IgnoreCase)

            strTemp = Regex.Replace(strTemp, "<( )*style([^>])*>", "<style>", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(<( )*(/)( )*style( )*>)", "</style>", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(<style>).*?(</style>)", String.Empty, RegexOptions.IgnoreCase)

            strTemp = Regex.Replace(strTemp, "<( )*td([^>])*>", vbTab, RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "<( )*br( )*>", vbCr, RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "<( )*li( )*>", vbCr, RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "<( )*div([^>])*>", vbCr & vbCr, RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "<( )*tr([^>])*>", vbCr & vbCr, RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "<( )*p([^>])*>", vbCr & vbCr, RegexOptions.IgnoreCase)

            ' Removes every remaining tag, including closing tags such as '</p>' that the patterns
            ' above do not match.
            strTemp = Regex.Replace(strTemp, "<[^>]*>", String.Empty, RegexOptions.IgnoreCase)

            strTemp = Regex.Replace(strTemp, "&nbsp;", " ", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "&bull;", " * ", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "&lsaquo;", "<", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "&rsaquo;", ">", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "&trade;", "(tm)", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "&frasl;", "/", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "&lt;", "<", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "&gt;", ">", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "&copy;", "(c)", RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "&reg;", "(r)", RegexOptions.IgnoreCase)
            ' Any entity not handled above, such as "&amp;" or "&quot;", is dropped rather than
            ' decoded. This line must stay after the specific replacements.
            strTemp = Regex.Replace(strTemp, "&(.{2,6});", String.Empty, RegexOptions.IgnoreCase)

            strTemp = strTemp.Replace(Chr(10), Chr(13))

            ' Spaces sitting between two breaks or tabs are removed so that the pairs can be
            ' merged below; CR ' ' CR becomes CR CR.
            strTemp = Regex.Replace(strTemp, "(" & vbCr & ")( )+(" & vbCr & ")", vbCr & vbCr, RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(" & vbTab & ")( )+(" & vbTab & ")", vbTab & vbTab, RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(" & vbTab & ")( )+(" & vbCr & ")", vbTab & vbCr, RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(" & vbCr & ")( )+(" & vbTab & ")", vbCr & vbTab, RegexOptions.IgnoreCase)

            ' Tabs on otherwise empty lines are dropped, and a run of tabs at the start of a line
            ' is cut to one.
            strTemp = Regex.Replace(strTemp, "(" & vbCr & ")(" & vbTab & ")+(" & vbCr & ")", vbCr & vbCr, RegexOptions.IgnoreCase)
            strTemp = Regex.Replace(strTemp, "(" & vbCr & ")(" & vbTab & ")+", vbCr & vbTab, RegexOptions.IgnoreCase)


            ' Each Replace is a single pass, so runs are shortened rather than fully collapsed:
            ' four CRs become two, and three also become two.
            strTemp = strTemp.Replace(vbCr & vbCr, vbCr)
            strTemp = strTemp.Replace(vbTab & vbTab, vbTab)
            strTemp = strTemp.Replace("  ", " ")

            Return strTemp
        Catch ex As Exception
            LogHelper.Log("Error clearing HTML.", ex, LogHelper.LogType.Warning)
            Return Source
        End Try
    End Function

    Public Function ResolveNames(ByVal Name As String) As NameStruct
        Dim strTemp As String

        ' Starting from Nothing leaves both fields Nothing; in VB, Nothing compares equal to "",
        ' which the fallback test below relies on.
        ResolveNames = Nothing


        ' Double and single quotes are stripped so quoted display names parse like bare ones.
        Name = Name.Replace(Chr(34), "").Replace(Chr(39), "")

        If Name.IndexOf("<") > 0 Then
            strTemp = Name.Substring(0, Name.IndexOf("<") - 1).Trim

            If strTemp.Contains(" ") Then
                ResolveNames.FirstName = strTemp.Split(" "c)(0).Trim
                ResolveNames.LastName = strTemp.Split(" "c)(1).Trim
            Else
                ResolveNames.FirstName = strTemp
            End If
        End If

        If ResolveNames.FirstName = "" Then
            ResolveNames.FirstName = GetPartFromEMail(Name.Trim(" "c, "<"c, ">"c), PartType.FirstName)
            ResolveNames.LastName = GetPartFromEMail(Name.Trim(" "c, "<"c, ">"c), PartType.LastName)
        End If

    End Function

    ''' <summary>
    ''' Sends one message through an SmtpClient configured from the application's mail settings;
    ''' SendTo and the optional SendToBcc are address strings. Both objects are disposed when the
    ''' Using block ends, even if Send throws, and the exception reaches the caller.
    ''' </summary>
    Public Sub SendNetMail(ByVal Subject As String, ByVal Body As String, ByVal SendTo As String, ByVal SendToBcc As String, ByVal SendFrom As String, ByVal Html As Boolean)

        Using objMail As New MailMessage(SendFrom, SendTo), objClient As New SmtpClient

            objMail.Body = Body
            objMail.Subject = Subject
            objMail.IsBodyHtml = Html
            If Not String.IsNullOrEmpty(SendToBcc) Then objMail.Bcc.Add(SendToBcc)
            ' SSL is switched on only when the configured host name contains 'gmail'; other hosts
            ' keep whatever the mail settings specify.
            If objClient.Host.Contains("gmail") Then objClient.EnableSsl = True

            objClient.Send(objMail)
        End Using

    End Sub

    ''' <summary>
    ''' Sends an e-mail activity through CRM in three calls that must run in order. Create stores
    ''' the activity and returns its ID, the tracking-token request supplies a token for the
    ''' subject, and SendEmailRequest sends that ID with the token. SendFromID must be a GUID
    ''' string, or the Guid constructor throws before any call is made.
    ''' </summary>
    Public Sub SendCrmMail(ByVal Subject As String, ByVal Body As String, ByVal SendTo As IncomingEntity, ByVal SendFromID As String, ByVal FromType As String, ByVal objCase As DynamicEntity)
        Dim objMail As New email
        Dim objMailId As Guid
        Dim objSender As New activityparty, objTo As New activityparty
        Dim objSendRq As New SendEmailRequest
        Dim objTrackRq As New GetTrackingTokenEmailRequest
        Dim objTrackRs As New GetTrackingTokenEmailResponse


        objMail.subject = Subject
        objMail.description = Body

        objSender.partyid = New Lookup
        objSender.partyid.type = FromType
        objSender.partyid.Value = New Guid(SendFromID)

        objTo.partyid = New Lookup
        objTo.partyid.type = SendTo.Type
        objTo.partyid.Value = SendTo.ID

        objMail.from = {objSender}
        objMail.to = {objTo}

        ' When a case is given, the mail is linked to it as the regarding object; the case's
        ' incidentid value must parse as a GUID.
        If Not objCase Is Nothing Then
            objMail.regardingobjectid = New Lookup
            objMail.regardingobjectid.type = EntityName.incident.ToString
            objMail.regardingobjectid.Value = New Guid(objCase.GetValue("incidentid"))
        End If

        objMailId = GetCrmService.Create(objMail)

        objTrackRq.Subject = Subject
        objTrackRs = DirectCast(GetCrmService.Execute(objTrackRq), GetTrackingTokenEmailResponse)

        objSendRq.EmailId = objMailId
        objSendRq.IssueSend = True
        objSendRq.TrackingToken = objTrackRs.TrackingToken

        GetCrmService.Execute(objSendRq)

    End Sub

    ''' <summary>
    ''' Moves a queued e-mail from SourceQueue to TargetQueue. Both queues are GUID strings, and a
    ''' malformed one throws before the request is sent. EMail.activityid must be set.
    ''' </summary>
    Public Sub RouteEMail(ByVal EMail As email, ByVal SourceQueue As String, ByVal TargetQueue As String)
        Dim objRouteRq As New RouteRequest
        Dim objTarget As New TargetQueuedEmail

        objTarget.EntityId = EMail.activityid.Value

        objRouteRq.Target = objTarget
        objRouteRq.EndpointId = New Guid(TargetQueue)
        objRouteRq.RouteType = RouteType.Queue
        objRouteRq.SourceQueueId = New Guid(SourceQueue)

        GetCrmService.Execute(objRouteRq)
    End Sub

    ''' <summary>
    ''' Same routing as RouteEMail, but for a case identified directly by its GUID.
    ''' </summary>
    Public Sub RouteCase(ByVal CaseToRoute As Guid, ByVal SourceQueue As String, ByVal TargetQueue As String)
        Dim objRouteRq As New RouteRequest
        Dim objTarget As New TargetQueuedIncident

        objTarget.EntityId = CaseToRoute

        objRouteRq.Target = objTarget
        objRouteRq.EndpointId = New Guid(TargetQueue)
        objRouteRq.RouteType = RouteType.Queue
        objRouteRq.SourceQueueId = New Guid(SourceQueue)

        GetCrmService.Execute(objRouteRq)
    End Sub

    ''' <summary>
    ''' Fetches all attributes of one record as a DynamicEntity instead of a typed class. Inside
    ''' this method the EntityName parameter hides the EntityName enumeration. Returns Nothing when
    ''' the response carries no entity.
    ''' </summary>
    Public Function GetDynamicEntity(ByVal EntityName As String, ByVal ID As String) As DynamicEntity
        Dim objTarget As New TargetRetrieveDynamic
        Dim objRequest As New RetrieveRequest
        Dim objResponse As RetrieveResponse

        objTarget.EntityName = EntityName
        objTarget.EntityId = New Guid(ID)
        objRequest.Target = objTarget
        objRequest.ColumnSet = New AllColumns
        objRequest.ReturnDynamicEntities = True

        objResponse = DirectCast(GetCrmService.Execute(objRequest), RetrieveResponse)
        If Not objResponse.BusinessEntity Is Nothing Then Return DirectCast(objResponse.BusinessEntity, DynamicEntity) Else Return Nothing
    End Function

    ''' <summary>
    ''' Retrieves one typed record. A Nothing or empty column list means all columns; otherwise only
    ''' the named attributes are filled. Callers cast the result to the entity class, as GetOrgInfo
    ''' does.
    ''' </summary>
    Public Function GetSingleData(ByVal strEntity As String, ByVal objID As Guid, ByVal strCols As String()) As BusinessEntity
        If Not strCols Is Nothing AndAlso strCols.Length > 0 Then
            Dim objCols As New ColumnSet
            objCols.Attributes = strCols
            Return GetCrmService().Retrieve(strEntity, objID, objCols)
        Else
            Return GetCrmService().Retrieve(strEntity, objID, New AllColumns)
        End If
    End Function

End Class
End Namespace
