' Carries a request to process one RenewalQueue item, with a PreProcessOnly flag, and a reply of
' four flags: Result, Submitted, Issued and AbortRenewalProcess. All fields omit their defaults,
' so only flags that are True and a queue item that is set appear in the XML.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Renewals

Namespace RenewalService.ProcessRenewalQueueItem
#Region " Request "

#Region " Data Class "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' False is not written, so a request without this element reads as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PreProcessOnly")>
        Private m_PreProcessOnly As Boolean
        ''' <summary>
        ''' Nothing is omitted and reads back as Nothing on the receiver.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RenewalQueueItem")>
        Private m_RenewalQueueItem As RenewalQueue

        Public Property PreProcessOnly As Boolean
            Get
                Return m_PreProcessOnly
            End Get
            Set(value As Boolean)
                m_PreProcessOnly = value
            End Set
        End Property

        Public Property RenewalQueueItem As RenewalQueue
            Get
                Return m_RenewalQueueItem
            End Get
            Set(value As RenewalQueue)
                m_RenewalQueueItem = value
            End Set
        End Property

    End Class


#End Region

#End Region

#Region " Response "

#Region " Data Class "

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The four reply flags are independent fields with no rule in this class tying them
        ''' together, so Submitted or Issued can be True while Result is False. Each reads as False
        ''' when its element is absent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Result")>
        Private m_Result As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="Submitted")>
        Private m_Submitted As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="Issued")>
        Private m_Issued As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="AbortRenewalProcess")>
        Private m_AbortRenewalProcess As Boolean

        Public Property Result As Boolean
            Get
                Return m_Result
            End Get
            Set(value As Boolean)
                m_Result = value
            End Set
        End Property

        Public Property Submitted As Boolean
            Get
                Return m_Submitted
            End Get
            Set(value As Boolean)
                m_Submitted = value
            End Set
        End Property

        Public Property Issued As Boolean
            Get
                Return m_Issued
            End Get
            Set(value As Boolean)
                m_Issued = value
            End Set
        End Property

        ''' <summary>
        ''' This is set separately from Result, so readers should test it on its own.
        ''' </summary>
        Public Property AbortRenewalProcess As Boolean
            Get
                Return m_AbortRenewalProcess
            End Get
            Set(value As Boolean)
                m_AbortRenewalProcess = value
            End Set
        End Property

    End Class

#End Region

#Region " Message Class "

    <MessageContract(WrapperName:="ProcessRenewalQueueItem.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ProcessRenewalQueueItem.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

#End Region

End Namespace
