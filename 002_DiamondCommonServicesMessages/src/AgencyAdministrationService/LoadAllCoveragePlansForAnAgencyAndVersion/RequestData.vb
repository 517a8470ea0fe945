Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt

Namespace AgencyAdministrationService.LoadAllCoveragePlansForAnAgencyAndVersion

    ''' <summary>
    ''' Request data class defined for Parameter data required for processing the corresponding request.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


#Region " Properties "

        ''' <summary>
        ''' An AgencyID of 0 is left out of the message and reads back as 0, so 0 and absent look
        ''' the same to the service.
        ''' </summary>
        <DataMember(Name:="AgencyID", EmitDefaultValue:=False)>
        Private m_AgencyID As Integer

        ''' <summary>
        ''' A VersionID of 0 is also omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="VersionID", EmitDefaultValue:=False)>
        Private m_VersionID As Integer

        ''' <summary>
        ''' The gets and sets the agency Id for which the agencycoverageplan is  accessed 
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AgencyID As Integer
            Get
                Return m_AgencyID
            End Get
            Set(value As Integer)
                m_AgencyID = value
            End Set
        End Property

        ''' <summary>
        ''' Gets and sets the version Id to query AgencyCoveragePlans 
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property VersionID As Integer
            Get
                Return m_VersionID
            End Get
            Set(value As Integer)
                m_VersionID = value
            End Set
        End Property

#End Region

    End Class

End Namespace
