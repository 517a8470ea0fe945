' Defines the messages for loading a stored report object for one unit of one policy image. The
' request names the report by four integer keys. The response returns the report object, and its
' getter creates one on first read, so callers never get Nothing. Request and Response attach
' these bodies to the generic message bases under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalAuto

Namespace ThirdPartyService.LoadCLUEAutoReportObject


    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False a zero key is not written at all, so the receiver cannot
        ''' tell an explicit 0 from an omitted member. The same holds for the three keys below.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Private m_UnitNum As Integer

        <DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)>
        Private m_ChoicePointTransmissionNum As Integer


        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property


        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                m_UnitNum = value
            End Set
        End Property


        Public Property ChoicePointTransmissionNum() As Integer
            Get
                Return m_ChoicePointTransmissionNum
            End Get
            Set(ByVal value As Integer)
                m_ChoicePointTransmissionNum = value
            End Set
        End Property


    End Class

    <DataContract()>
    <KnownType(GetType(ClueAutoReportData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ReportData", EmitDefaultValue:=False)>
        Private m_ReportData As ClueAutoReportData

        Public Property ReportData() As ClueAutoReportData
            Get
                ' Lazy creation happens only through the property, because the serializer writes
                ' the field directly. A response whose ReportData was never read sends no
                ' ReportData element, while merely reading the property makes an empty report get
                ' sent.
                If m_ReportData Is Nothing Then m_ReportData = New ClueAutoReportData
                Return m_ReportData
            End Get
            Set(value As ClueAutoReportData)
                m_ReportData = value
            End Set
        End Property

    End Class


    <MessageContract(WrapperName:="LoadCLUEAutoReportObject.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadCLUEAutoReportObject.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
