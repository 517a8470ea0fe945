' Defines the request payload for an on-demand document download: a policy id, an image number, a
' process date and a DiamondValidation object.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace AgencyAdministrationService.eDocDownloadOnDemand
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' An explicit public parameterless constructor with no body. DataContractSerializer does
        ''' not call it when reading, so it affects only objects created in code.
        ''' </summary>
        Public Sub New()
        End Sub
        <DataMember(Name:="PolicyID", EmitDefaultValue:=False)>
        Private m_PolicyID As Integer

        Public Property PolicyID() As Integer
            Get
                Return m_PolicyID
            End Get
            Set(ByVal value As Integer)
                m_PolicyID = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name Policyimagenum uses different letter case from the property. XML names are
        ''' case-sensitive, so senders and readers must use exactly this spelling.
        ''' </summary>
        <DataMember(Name:="Policyimagenum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' The default Date value is not written, so an unset ProcessDate arrives as Date.MinValue.
        ''' </summary>
        <DataMember(Name:="ProcessDate", EmitDefaultValue:=False)>
        Private m_ProcessDate As Date

        Public Property ProcessDate() As Date
            Get
                Return m_ProcessDate
            End Get
            Set(ByVal value As Date)
                m_ProcessDate = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing when unset, and in that case omitted from the message.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As DiamondValidation

        Public Property DiamondValidation() As DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(ByVal value As DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property


    End Class

End Namespace
