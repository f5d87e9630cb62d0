' Declares a WCF service contract with two operations, ItintSMS and ItintSMSNotice, each taking
' one string and returning a string. Each operation appears twice: a blocking form using
' RPC-style, encoded XML serialization with faults supported, and a Task-returning form with the
' same SOAP action. Because the action strings match, WCF treats each pair as one operation, and
' callers choose whether to wait or await.
Namespace ServiceReference1

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://itsms.org/", ConfigurationName:="ServiceReference1.WebServiceSoap")>  _
    Public Interface WebServiceSoap

        <System.ServiceModel.OperationContractAttribute(Action:="http://itsms.org/ItintSMS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function ItintSMS(ByVal custcode As String) As String

        ''' <summary>
        ''' Shares the action of ItintSMS, so it is the awaitable form of the same call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://itsms.org/ItintSMS", ReplyAction:="*")>  _
        Function ItintSMSAsync(ByVal custcode As String) As System.Threading.Tasks.Task(Of String)

        <System.ServiceModel.OperationContractAttribute(Action:="http://itsms.org/ItintSMSNotice", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(Style:=System.ServiceModel.OperationFormatStyle.Rpc, SupportFaults:=true, Use:=System.ServiceModel.OperationFormatUse.Encoded)>  _
        Function ItintSMSNotice(ByVal SearchDate As String) As String

        ''' <summary>
        ''' Shares the action of ItintSMSNotice, so it is the awaitable form of the same call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://itsms.org/ItintSMSNotice", ReplyAction:="*")>  _
        Function ItintSMSNoticeAsync(ByVal SearchDate As String) As System.Threading.Tasks.Task(Of String)
    End Interface
End Namespace
