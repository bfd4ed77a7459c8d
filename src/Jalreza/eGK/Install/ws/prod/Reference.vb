' Client-side contract and proxy for a SOAP web service: the three enums and the CompanySoap
' interface fix the XML names and SOAP actions used on the wire, CompanySoapChannel adds the
' channel lifetime members, and CompanySoapClient implements the interface by forwarding each call
' to the WCF channel that its ClientBase base class opens. RequestAuthToken returns the Token type
' that every other operation except SaveNewCompany takes as input, GetCompaniesByRadius inside its
' request message, so a caller normally obtains a Token first and reuses it. Every operation comes
' in a blocking form and a Task-returning form bound to the same SOAP action, so the service sees
' one operation either way. GetCompaniesByRadius alone travels as a wrapped request and response
' message, which the client's extra overloads build from plain arguments and, in the blocking form
' only, unwrap again.
Option Strict On
Option Explicit On


Namespace Jalreza.eGK.Install.ws.prod
    
    ''' <summary>
    ''' XmlSerializer writes these enum values as their member names under the service namespace, so
    ''' each name must match the service schema exactly, spelling included, and renaming a member
    ''' changes what is sent; the numeric values 0, 1, 2 and so on follow declaration order and stay
    ''' inside this program. A name arriving in a reply that is not declared here makes
    ''' deserialization of that whole reply fail. The same holds for MedicationCardType and
    ''' CompanyType below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0")>  _
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://careportal.example/")>  _
    Public Enum PersonType
        
        '''<remarks/>
        Arzt
        
        '''<remarks/>
        ArztMitarbeiter
        
        '''<remarks/>
        Apotheker
        
        '''<remarks/>
        ApothekeMitarbeiter
        
        '''<remarks/>
        PflegedienstLeitung
        
        '''<remarks/>
        Patient
        
        '''<remarks/>
        PatientAngehoeriger
        
        '''<remarks/>
        PatientBetreuer
        
        '''<remarks/>
        Syreto_intern
        
        '''<remarks/>
        Bote
        
        '''<remarks/>
        ExternerDienstleister
        
        '''<remarks/>
        SGB_V_Patient
        
        '''<remarks/>
        PrivateUser
        
        '''<remarks/>
        VerwaltetePrivatPerson
        
        '''<remarks/>
        PflegedienstMitarbeiter
        
        '''<remarks/>
        KrankenhausMitarbeiter
        
        '''<remarks/>
        Verwaltung
        
        '''<remarks/>
        SanitaetshausLeitung
        
        '''<remarks/>
        SanitaetshausMitarbeiter
        
        '''<remarks/>
        Presse
        
        '''<remarks/>
        NotfallKontakt
        
        '''<remarks/>
        Verantwortlichkeit
        
        '''<remarks/>
        GemeindeMitarbeiter
        
        '''<remarks/>
        WebdienstUser
        
        '''<remarks/>
        KlinikAdministrator
        
        '''<remarks/>
        KlinikMitarbeiter
        
        '''<remarks/>
        KrankenkassenMitarbeiter
        
        '''<remarks/>
        Kind
        
        '''<remarks/>
        BeihilfestelleMitarbeiter
        
        '''<remarks/>
        App_WebdienstUser
        
        '''<remarks/>
        Unknow
        
        '''<remarks/>
        Anonym
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0")>  _
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://careportal.example/")>  _
    Public Enum MedicationCardType
        
        '''<remarks/>
        Undefined
        
        '''<remarks/>
        MedicationCard
        
        '''<remarks/>
        HealthCard
        
        '''<remarks/>
        ImplantCard
        
        '''<remarks/>
        RefugeeCard
        
        '''<remarks/>
        PrivatePatientCard
        
        '''<remarks/>
        PatientCard
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://careportal.example/")>  _
    Public Enum CompanyType
        
        '''<remarks/>
        Doctor
        
        '''<remarks/>
        BlisterPharmacy
        
        '''<remarks/>
        CareHome
        
        '''<remarks/>
        NursingHome
        
        '''<remarks/>
        Family
        
        '''<remarks/>
        Buero
        
        '''<remarks/>
        JointPharmacy
        
        '''<remarks/>
        Pharmacy
        
        '''<remarks/>
        MedicalHouse
        
        '''<remarks/>
        CommunityPractice
        
        '''<remarks/>
        Praxisklinik
        
        '''<remarks/>
        Community
        
        '''<remarks/>
        Clinic
        
        '''<remarks/>
        ClinicalCentre
        
        '''<remarks/>
        ClinicalSuperCentre
        
        '''<remarks/>
        HealthInsurance
        
        '''<remarks/>
        Beihilfestelle
        
        '''<remarks/>
        CompanyNetwork
        
        '''<remarks/>
        DoctorNetwork
        
        '''<remarks/>
        Unknow
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="https://careportal.example/", ConfigurationName:="ws.prod.CompanySoap")>  _
    Public Interface CompanySoap
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/RequestAuthToken", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RequestAuthToken(ByVal _UserName As String, ByVal _Password As String) As Token
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/RequestAuthToken", ReplyAction:="*")>  _
        Function RequestAuthTokenAsync(ByVal _UserName As String, ByVal _Password As String) As System.Threading.Tasks.Task(Of Token)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/SaveNewCompany", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SaveNewCompany(ByVal userName As String, ByVal userPassword As String, ByVal strName As String, ByVal strSubject As String, ByVal strPractice As String, ByVal strCompanyType As String, ByVal strStreetNr As String, ByVal strPostCode As String, ByVal strCity As String, ByVal strComment As String, ByVal strPhone As String, ByVal strFax As String, ByVal strEmail As String, ByVal strWebsite As String) As Integer
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/SaveNewCompany", ReplyAction:="*")>  _
        Function SaveNewCompanyAsync(ByVal userName As String, ByVal userPassword As String, ByVal strName As String, ByVal strSubject As String, ByVal strPractice As String, ByVal strCompanyType As String, ByVal strStreetNr As String, ByVal strPostCode As String, ByVal strCity As String, ByVal strComment As String, ByVal strPhone As String, ByVal strFax As String, ByVal strEmail As String, ByVal strWebsite As String) As System.Threading.Tasks.Task(Of Integer)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetCompanyWithPrivateNrByID", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetCompanyWithPrivateNrByID(ByVal _Token As Token, ByVal _CompanyID As Integer) As CompanyItemWS
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetCompanyWithPrivateNrByID", ReplyAction:="*")>  _
        Function GetCompanyWithPrivateNrByIDAsync(ByVal _Token As Token, ByVal _CompanyID As Integer) As System.Threading.Tasks.Task(Of CompanyItemWS)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetCompanyByID", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetCompanyByID(ByVal _Token As Token, ByVal _CompanyID As Integer) As CompanyItemWS
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetCompanyByID", ReplyAction:="*")>  _
        Function GetCompanyByIDAsync(ByVal _Token As Token, ByVal _CompanyID As Integer) As System.Threading.Tasks.Task(Of CompanyItemWS)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/SaveDoctor", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SaveDoctor(ByVal _Token As Token, ByVal _DoctorToSave As DoctorItemWS, ByVal _CreateSystemAccount As Boolean) As DoctorItemWS
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/SaveDoctor", ReplyAction:="*")>  _
        Function SaveDoctorAsync(ByVal _Token As Token, ByVal _DoctorToSave As DoctorItemWS, ByVal _CreateSystemAccount As Boolean) As System.Threading.Tasks.Task(Of DoctorItemWS)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/AddEmployee", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function AddEmployee(ByVal _Token As Token, ByVal _EmployeeToSave As EmployeeItemWS) As EmployeeItemWS
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/AddEmployee", ReplyAction:="*")>  _
        Function AddEmployeeAsync(ByVal _Token As Token, ByVal _EmployeeToSave As EmployeeItemWS) As System.Threading.Tasks.Task(Of EmployeeItemWS)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/getCompanyIdByLoginName", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getCompanyIdByLoginName(ByVal _Token As Token, ByVal _LoginName As String) As Integer
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/getCompanyIdByLoginName", ReplyAction:="*")>  _
        Function getCompanyIdByLoginNameAsync(ByVal _Token As Token, ByVal _LoginName As String) As System.Threading.Tasks.Task(Of Integer)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/getDoctorIdByNameAndZip", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function getDoctorIdByNameAndZip(ByVal _Token As Token, ByVal _DoctorName As String, ByVal _DoctorZip As String) As DoctorItemWS()
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/getDoctorIdByNameAndZip", ReplyAction:="*")>  _
        Function getDoctorIdByNameAndZipAsync(ByVal _Token As Token, ByVal _DoctorName As String, ByVal _DoctorZip As String) As System.Threading.Tasks.Task(Of DoctorItemWS())
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetDoctorsByZipCode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetDoctorsByZipCode(ByVal _Token As Token, ByVal _SearchArgument As String, ByVal _ZipCode As String, ByVal _SearchRadius As Integer) As DoctorItemWS()
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetDoctorsByZipCode", ReplyAction:="*")>  _
        Function GetDoctorsByZipCodeAsync(ByVal _Token As Token, ByVal _SearchArgument As String, ByVal _ZipCode As String, ByVal _SearchRadius As Integer) As System.Threading.Tasks.Task(Of DoctorItemWS())
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetCompanyByECode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetCompanyByECode(ByVal _Token As Token, ByVal _ECode As String) As CompanyItemWS
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetCompanyByECode", ReplyAction:="*")>  _
        Function GetCompanyByECodeAsync(ByVal _Token As Token, ByVal _ECode As String) As System.Threading.Tasks.Task(Of CompanyItemWS)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetCompaniesByRadius", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetCompaniesByRadius(ByVal request As GetCompaniesByRadiusRequest) As GetCompaniesByRadiusResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="https://careportal.example/GetCompaniesByRadius", ReplyAction:="*")>  _
        Function GetCompaniesByRadiusAsync(ByVal request As GetCompaniesByRadiusRequest) As System.Threading.Tasks.Task(Of GetCompaniesByRadiusResponse)
    End Interface
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface CompanySoapChannel
        Inherits Jalreza.eGK.Install.ws.prod.CompanySoap, System.ServiceModel.IClientChannel
    End Interface
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class CompanySoapClient
        Inherits System.ServiceModel.ClientBase(Of Jalreza.eGK.Install.ws.prod.CompanySoap)
        Implements Jalreza.eGK.Install.ws.prod.CompanySoap
        
        '''<remarks/>
        Public Sub New()
            ' Takes binding and address from the one client endpoint in the application
            ' configuration whose contract is ws.prod.CompanySoap; ClientBase throws if there is
            ' no such endpoint or more than one.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' Selects the configuration endpoint by its name attribute, which is needed when the
            ' configuration holds several endpoints for this contract.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Keeps the named endpoint's binding and behaviours but sends to remoteAddress instead
            ' of the configured address; the string is turned into an EndpointAddress, so it must
            ' be a valid absolute URI.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Same as the string overload, but the EndpointAddress object may also carry an
            ' identity and headers for the endpoint.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Needs no configuration file entry: binding and address come from code, so the
            ' ConfigurationName of the contract is not looked up.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Function RequestAuthToken(ByVal _UserName As String, ByVal _Password As String) As Token Implements Jalreza.eGK.Install.ws.prod.CompanySoap.RequestAuthToken
            ' Channel is created on first use and reused by every later call on this client; once
            ' a communication error faults it, this client cannot be used again and a new one must
            ' be constructed. User name and password are sent as ordinary parameters of the SOAP
            ' body.
            Return MyBase.Channel.RequestAuthToken(_UserName, _Password)
        End Function
        
        '''<remarks/>
        Public Function RequestAuthTokenAsync(ByVal _UserName As String, ByVal _Password As String) As System.Threading.Tasks.Task(Of Token) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.RequestAuthTokenAsync
            ' The returned Task completes when the reply has been received and deserialized into a
            ' Token.
            Return MyBase.Channel.RequestAuthTokenAsync(_UserName, _Password)
        End Function
        
        '''<remarks/>
        Public Function SaveNewCompany(ByVal userName As String, ByVal userPassword As String, ByVal strName As String, ByVal strSubject As String, ByVal strPractice As String, ByVal strCompanyType As String, ByVal strStreetNr As String, ByVal strPostCode As String, ByVal strCity As String, ByVal strComment As String, ByVal strPhone As String, ByVal strFax As String, ByVal strEmail As String, ByVal strWebsite As String) As Integer Implements Jalreza.eGK.Install.ws.prod.CompanySoap.SaveNewCompany
            ' Credentials are sent with every call instead of a Token. strCompanyType is a plain
            ' string rather than the CompanyType enum, so the proxy passes its text through
            ' unchecked, and the Integer from the reply is returned exactly as received.
            Return MyBase.Channel.SaveNewCompany(userName, userPassword, strName, strSubject, strPractice, strCompanyType, strStreetNr, strPostCode, strCity, strComment, strPhone, strFax, strEmail, strWebsite)
        End Function
        
        '''<remarks/>
        Public Function SaveNewCompanyAsync(ByVal userName As String, ByVal userPassword As String, ByVal strName As String, ByVal strSubject As String, ByVal strPractice As String, ByVal strCompanyType As String, ByVal strStreetNr As String, ByVal strPostCode As String, ByVal strCity As String, ByVal strComment As String, ByVal strPhone As String, ByVal strFax As String, ByVal strEmail As String, ByVal strWebsite As String) As System.Threading.Tasks.Task(Of Integer) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.SaveNewCompanyAsync
            ' All fourteen parameters are strings in a fixed order, so arguments passed in the
            ' wrong position still compile and are sent under the wrong element names.
            Return MyBase.Channel.SaveNewCompanyAsync(userName, userPassword, strName, strSubject, strPractice, strCompanyType, strStreetNr, strPostCode, strCity, strComment, strPhone, strFax, strEmail, strWebsite)
        End Function
        
        '''<remarks/>
        Public Function GetCompanyWithPrivateNrByID(ByVal _Token As Token, ByVal _CompanyID As Integer) As CompanyItemWS Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetCompanyWithPrivateNrByID
            ' Takes the same Token and ID as GetCompanyByID but uses a separate SOAP action; both
            ' return CompanyItemWS, and which fields get filled depends on the action invoked, not
            ' on anything in this proxy.
            Return MyBase.Channel.GetCompanyWithPrivateNrByID(_Token, _CompanyID)
        End Function
        
        '''<remarks/>
        Public Function GetCompanyWithPrivateNrByIDAsync(ByVal _Token As Token, ByVal _CompanyID As Integer) As System.Threading.Tasks.Task(Of CompanyItemWS) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetCompanyWithPrivateNrByIDAsync
            ' Async counterpart of GetCompanyWithPrivateNrByID under the same action.
            Return MyBase.Channel.GetCompanyWithPrivateNrByIDAsync(_Token, _CompanyID)
        End Function
        
        '''<remarks/>
        Public Function GetCompanyByID(ByVal _Token As Token, ByVal _CompanyID As Integer) As CompanyItemWS Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetCompanyByID
            ' The deserialized CompanyItemWS is handed straight back; it is Nothing when the reply
            ' holds no result element.
            Return MyBase.Channel.GetCompanyByID(_Token, _CompanyID)
        End Function
        
        '''<remarks/>
        Public Function GetCompanyByIDAsync(ByVal _Token As Token, ByVal _CompanyID As Integer) As System.Threading.Tasks.Task(Of CompanyItemWS) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetCompanyByIDAsync
            ' Async counterpart of GetCompanyByID under the same action.
            Return MyBase.Channel.GetCompanyByIDAsync(_Token, _CompanyID)
        End Function
        
        '''<remarks/>
        Public Function SaveDoctor(ByVal _Token As Token, ByVal _DoctorToSave As DoctorItemWS, ByVal _CreateSystemAccount As Boolean) As DoctorItemWS Implements Jalreza.eGK.Install.ws.prod.CompanySoap.SaveDoctor
            ' _DoctorToSave is serialized as it stands and the result is a separate DoctorItemWS
            ' deserialized from the reply, so anything the service changes shows up only in the
            ' returned object, never in the argument. _CreateSystemAccount is sent as a boolean
            ' element.
            Return MyBase.Channel.SaveDoctor(_Token, _DoctorToSave, _CreateSystemAccount)
        End Function
        
        '''<remarks/>
        Public Function SaveDoctorAsync(ByVal _Token As Token, ByVal _DoctorToSave As DoctorItemWS, ByVal _CreateSystemAccount As Boolean) As System.Threading.Tasks.Task(Of DoctorItemWS) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.SaveDoctorAsync
            ' Async counterpart of SaveDoctor; the argument object should not be changed until the
            ' Task has completed.
            Return MyBase.Channel.SaveDoctorAsync(_Token, _DoctorToSave, _CreateSystemAccount)
        End Function
        
        '''<remarks/>
        Public Function AddEmployee(ByVal _Token As Token, ByVal _EmployeeToSave As EmployeeItemWS) As EmployeeItemWS Implements Jalreza.eGK.Install.ws.prod.CompanySoap.AddEmployee
            ' Same pattern as SaveDoctor: the returned EmployeeItemWS is a new object built from
            ' the reply, not _EmployeeToSave updated in place.
            Return MyBase.Channel.AddEmployee(_Token, _EmployeeToSave)
        End Function
        
        '''<remarks/>
        Public Function AddEmployeeAsync(ByVal _Token As Token, ByVal _EmployeeToSave As EmployeeItemWS) As System.Threading.Tasks.Task(Of EmployeeItemWS) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.AddEmployeeAsync
            ' Async counterpart of AddEmployee under the same action.
            Return MyBase.Channel.AddEmployeeAsync(_Token, _EmployeeToSave)
        End Function
        
        '''<remarks/>
        Public Function getCompanyIdByLoginName(ByVal _Token As Token, ByVal _LoginName As String) As Integer Implements Jalreza.eGK.Install.ws.prod.CompanySoap.getCompanyIdByLoginName
            ' The Integer reply is passed through unchanged; the proxy gives no particular value,
            ' zero included, a special meaning.
            Return MyBase.Channel.getCompanyIdByLoginName(_Token, _LoginName)
        End Function
        
        '''<remarks/>
        Public Function getCompanyIdByLoginNameAsync(ByVal _Token As Token, ByVal _LoginName As String) As System.Threading.Tasks.Task(Of Integer) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.getCompanyIdByLoginNameAsync
            ' Async counterpart of getCompanyIdByLoginName under the same action.
            Return MyBase.Channel.getCompanyIdByLoginNameAsync(_Token, _LoginName)
        End Function
        
        '''<remarks/>
        Public Function getDoctorIdByNameAndZip(ByVal _Token As Token, ByVal _DoctorName As String, ByVal _DoctorZip As String) As DoctorItemWS() Implements Jalreza.eGK.Install.ws.prod.CompanySoap.getDoctorIdByNameAndZip
            ' Returns whole DoctorItemWS records as an array, not a single ID; a reply with no
            ' records can yield an empty array or Nothing, so callers check both.
            Return MyBase.Channel.getDoctorIdByNameAndZip(_Token, _DoctorName, _DoctorZip)
        End Function
        
        '''<remarks/>
        Public Function getDoctorIdByNameAndZipAsync(ByVal _Token As Token, ByVal _DoctorName As String, ByVal _DoctorZip As String) As System.Threading.Tasks.Task(Of DoctorItemWS()) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.getDoctorIdByNameAndZipAsync
            ' Async counterpart of getDoctorIdByNameAndZip under the same action.
            Return MyBase.Channel.getDoctorIdByNameAndZipAsync(_Token, _DoctorName, _DoctorZip)
        End Function
        
        '''<remarks/>
        Public Function GetDoctorsByZipCode(ByVal _Token As Token, ByVal _SearchArgument As String, ByVal _ZipCode As String, ByVal _SearchRadius As Integer) As DoctorItemWS() Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetDoctorsByZipCode
            ' _SearchRadius is forwarded as a bare integer with no range check here, so zero or
            ' negative values reach the service as given.
            Return MyBase.Channel.GetDoctorsByZipCode(_Token, _SearchArgument, _ZipCode, _SearchRadius)
        End Function
        
        '''<remarks/>
        Public Function GetDoctorsByZipCodeAsync(ByVal _Token As Token, ByVal _SearchArgument As String, ByVal _ZipCode As String, ByVal _SearchRadius As Integer) As System.Threading.Tasks.Task(Of DoctorItemWS()) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetDoctorsByZipCodeAsync
            ' Async counterpart of GetDoctorsByZipCode under the same action.
            Return MyBase.Channel.GetDoctorsByZipCodeAsync(_Token, _SearchArgument, _ZipCode, _SearchRadius)
        End Function
        
        '''<remarks/>
        Public Function GetCompanyByECode(ByVal _Token As Token, ByVal _ECode As String) As CompanyItemWS Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetCompanyByECode
            ' _ECode is sent as text without any format check on the client side.
            Return MyBase.Channel.GetCompanyByECode(_Token, _ECode)
        End Function
        
        '''<remarks/>
        Public Function GetCompanyByECodeAsync(ByVal _Token As Token, ByVal _ECode As String) As System.Threading.Tasks.Task(Of CompanyItemWS) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetCompanyByECodeAsync
            ' Async counterpart of GetCompanyByECode under the same action.
            Return MyBase.Channel.GetCompanyByECodeAsync(_Token, _ECode)
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCompaniesByRadius(ByVal request As Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusRequest) As Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusResponse Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetCompaniesByRadius
            ' Message-contract form: the request object holds all eight arguments and the response
            ' wraps the result, so the generator hides it from ordinary IntelliSense as Advanced
            ' and adds a flattened overload that takes the arguments directly.
            Return MyBase.Channel.GetCompaniesByRadius(request)
        End Function
        
        '''<remarks/>
        Public Function GetCompaniesByRadius(ByVal _Token As Token, ByVal _SearchCriteria As String, ByVal _CompanyType As Jalreza.eGK.Install.ws.prod.CompanyType, ByVal _ZipCode As String, ByVal _Radius As Integer, ByVal _Selector As String(), ByVal _Limit As Integer, ByVal _Skip As Integer) As System.Data.DataSet()
            ' Builds the wrapper message one field at a time; every argument is stored as given,
            ' and the _Selector array is stored by reference rather than duplicated.
            Dim inValue As Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusRequest = New Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusRequest()
            inValue._Token = _Token
            inValue._SearchCriteria = _SearchCriteria
            ' _CompanyType is the enum, so it goes out as its member name, whereas SaveNewCompany
            ' takes the company type as free text.
            inValue._CompanyType = _CompanyType
            inValue._ZipCode = _ZipCode
            inValue._Radius = _Radius
            inValue._Selector = _Selector
            inValue._Limit = _Limit
            inValue._Skip = _Skip
            ' Calling through the interface cast lands in the Implements method above, which
            ' forwards to the channel, so both overloads share a single path to the service.
            Dim retVal As Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusResponse = CType(Me,Jalreza.eGK.Install.ws.prod.CompanySoap).GetCompaniesByRadius(inValue)
            ' Only the DataSet array is handed back; the response wrapper itself is discarded.
            Return retVal.GetCompaniesByRadiusResult
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCompaniesByRadiusAsync(ByVal request As Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusRequest) As System.Threading.Tasks.Task(Of Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusResponse) Implements Jalreza.eGK.Install.ws.prod.CompanySoap.GetCompaniesByRadiusAsync
            ' Async counterpart of the message-contract GetCompaniesByRadius under the same
            ' action.
            Return MyBase.Channel.GetCompaniesByRadiusAsync(request)
        End Function
        
        '''<remarks/>
        Public Function GetCompaniesByRadiusAsync(ByVal _Token As Token, ByVal _SearchCriteria As String, ByVal _CompanyType As Jalreza.eGK.Install.ws.prod.CompanyType, ByVal _ZipCode As String, ByVal _Radius As Integer, ByVal _Selector As String(), ByVal _Limit As Integer, ByVal _Skip As Integer) As System.Threading.Tasks.Task(Of Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusResponse)
            ' Unlike the blocking overload this one does not unwrap: the Task yields the whole
            ' GetCompaniesByRadiusResponse, and after awaiting it the caller reads
            ' GetCompaniesByRadiusResult from it.
            Dim inValue As Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusRequest = New Jalreza.eGK.Install.ws.prod.GetCompaniesByRadiusRequest()
            inValue._Token = _Token
            inValue._SearchCriteria = _SearchCriteria
            inValue._CompanyType = _CompanyType
            inValue._ZipCode = _ZipCode
            inValue._Radius = _Radius
            inValue._Selector = _Selector
            inValue._Limit = _Limit
            inValue._Skip = _Skip
            ' Goes through the interface, and so through GetCompaniesByRadiusAsync(request) above
            ' to the channel, and returns that Task without awaiting it.
            Return CType(Me,Jalreza.eGK.Install.ws.prod.CompanySoap).GetCompaniesByRadiusAsync(inValue)
        End Function
    End Class
End Namespace
