' Looks up one driver on a policy: RequestData names the policy by PolicyId and the driver by
' DriverNum, Request wraps it through RequestBase, and the matching Response returns ResponseData
' with the driver's birth date and license type and status ids. Every member has EmitDefaultValue
' False, so any id left at 0 is dropped from the serialized message and reads back as 0 on the
' other side.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects

Namespace ThirdPartyService.LoadMVRDriverInformation

    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        ''' <summary>
        ''' A DriverNum of 0 is not emitted, so the receiver cannot tell it from a request that
        ''' never set it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DriverNum", EmitDefaultValue:=False)> _
        Private m_DriverNum As Integer

#End Region 'Data Members

#Region " Public Properties "

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property DriverNum As Integer
            Get
                Return m_DriverNum
            End Get
            Set(ByVal value As Integer)
                m_DriverNum = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' This class never creates BirthDate, so it holds only what was assigned; left at its
        ''' default it is not emitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="BirthDate", EmitDefaultValue:=False)> _
        Private m_BirthDate As InsDateTime

        ''' <summary>
        ''' An id of 0 is omitted on the wire and arrives as 0, the same as an unset id.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LicenseTypeId", EmitDefaultValue:=False)> _
        Private m_LicenseTypeId As Integer

        <System.Runtime.Serialization.DataMember(Name:="LicenseStatusId", EmitDefaultValue:=False)> _
        Private m_LicenseStatusId As Integer

#End Region 'Data Members

#Region " Public Properties "

        Public Property BirthDate As InsDateTime
            Get
                Return m_BirthDate
            End Get
            Set(ByVal value As InsDateTime)
                m_BirthDate = value
            End Set
        End Property

        Public Property LicenseTypeId As Integer
            Get
                Return m_LicenseTypeId
            End Get
            Set(ByVal value As Integer)
                m_LicenseTypeId = value
            End Set
        End Property

        Public Property LicenseStatusId As Integer
            Get
                Return m_LicenseStatusId
            End Get
            Set(ByVal value As Integer)
                m_LicenseStatusId = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadMVRDriverInformation.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadMVRDriverInformation.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
