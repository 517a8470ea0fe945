' Defines the messages for loading the address of an agency group: the request sends the group id
' and the response returns one Address object.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects.Enums

Namespace AdministrationService.LoadAgencyGroupAddress

    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not emitted, so the receiver sees 0 whether the caller set it or not.
        ''' </summary>
        <DataMember(Name:="AgencyGroupID", EmitDefaultValue:=False)>
        Private m_AgencyGroupID As Integer

		<DataMember(Name:="AgencyGroupsAddressCollection", EmitDefaultValue:=False)>
		Private m_AgencyGroupsAddressCollection As Address

		Public Property AgencyGroupID() As Integer
            Get
                Return m_AgencyGroupID
            End Get
            Set(ByVal value As Integer)
                m_AgencyGroupID = value
            End Set
        End Property

    End Class
    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name LoadAgencyGroupAddress differs from the field name; the Name value, not
        ''' the field, is what peers must match.
        ''' </summary>
        <DataMember(Name:="LoadAgencyGroupAddress", EmitDefaultValue:=False)>
		Private m_AgencyGroupsAddressCollection As Address
		''' <summary>
		''' Returns Nothing when the response carried no address, since an absent element leaves the
		''' field unset.
		''' </summary>
		Public Property LoadAgencyGroupAddress() As Address
			Get
				Return m_AgencyGroupsAddressCollection
			End Get
			Set(ByVal value As Address)
				m_AgencyGroupsAddressCollection = value
			End Set
		End Property
	End Class

    <MessageContract(WrapperName:="LoadAgencyGroupAddress.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyGroupAddress.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
