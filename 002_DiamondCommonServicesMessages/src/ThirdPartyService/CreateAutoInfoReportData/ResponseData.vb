' Result of CreateAutoInfoReportData: an MVR report and a CLUE auto report, each kept in a private
' field that is the serialized member. Because EmitDefaultValue is off, a report left as Nothing
' is absent from the message and the receiver sees Nothing for it. The serialization hooks are
' empty, so the attributes alone decide what is written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.MVR
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalAuto

Namespace ThirdPartyService.CreateAutoInfoReportData

    ''' <summary>
    ''' The KnownType entries let the serializer handle these report types, and
    ''' AutoInfoTransmission, where they appear in the message.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute()>
    <System.Runtime.Serialization.KnownType(GetType(Objects.ThirdParty.AutoInfoTransmission))>
    <System.Runtime.Serialization.KnownType(GetType(MVRReportData))>
    <System.Runtime.Serialization.KnownType(GetType(ClueAutoReportData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMemberAttribute(Name:="LexisNexisMVRReportData", EmitDefaultValue:=False)>
        Private m_LexisNexisMVRReportData As MVRReportData
        ''' <summary>
        ''' The getter returns the field as it is, with no lazy creation, so callers must handle
        ''' Nothing for either report.
        ''' </summary>
        Public Property LexisNexisMVRReportData() As MVRReportData
            Get
                Return m_LexisNexisMVRReportData
            End Get
            Set(ByVal value As MVRReportData)
                m_LexisNexisMVRReportData = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LexisNexisClueAutoReportData", EmitDefaultValue:=False)>
        Private m_LexisNexisClueAutoReportData As ClueAutoReportData
        Public Property LexisNexisClueAutoReportData() As ClueAutoReportData
            Get
                Return m_LexisNexisClueAutoReportData
            End Get
            Set(ByVal value As ClueAutoReportData)
                m_LexisNexisClueAutoReportData = value
            End Set
        End Property

#Region " Serialization Methods "
        ' These methods provide a hook to control what values get serialized
        ' Optionally, these can be removed and the class will serialize normally

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        ''' <summary>
        ''' This hook runs after writing and is empty here, unlike the CreateAutoInfoReportData
        ''' request, which restores its blank text in the matching hooks.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
