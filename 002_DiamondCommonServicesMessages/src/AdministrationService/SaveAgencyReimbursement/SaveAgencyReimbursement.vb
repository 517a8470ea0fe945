' Messages for saving an agency reimbursement. RequestData sends five Integer values: the
' reimbursement id, the CompanyStateLob reimbursement and CompanyStateLob ids, the agency id and
' an Amount. ResponseData reports back a single OperationSuccessful flag. Request and Response
' wrap them under the "SaveAgencyReimbursement" element names. Every member has
' EmitDefaultValue:=False, so any field left at 0 is missing from the XML and is read back as 0.
Namespace AdministrationService.SaveAgencyReimbursement
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
#Region "Public Properties"

        ''' <summary>
        ''' An AgencyReimbursementId of 0 is not sent, so the service sees 0 here.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyReimbursementId", EmitDefaultValue:=False)>
        Private m_AgencyReimbursementId As Integer
        Public Property AgencyReimbursementId() As Integer
            Get
                Return m_AgencyReimbursementId
            End Get
            Set(value As Integer)

                m_AgencyReimbursementId = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name "CompanyStateLobReimbursmentId" must match the service's contract spelling
        ''' exactly. Otherwise the element is ignored on read and the value stays 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobReimbursmentId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobReimbursmentId As Integer
        Public Property CompanyStateLobReimbursmentId() As Integer
            Get
                Return m_CompanyStateLobReimbursmentId
            End Get
            Set(value As Integer)

                m_CompanyStateLobReimbursmentId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)

                m_CompanyStateLobId = value
            End Set

        End Property

        <System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)

                m_AgencyId = value
            End Set
        End Property

        ''' <summary>
        ''' This is an Integer, so only whole amounts can be carried, for example 150 but not
        ''' 150.50. An Amount of 0 is omitted and reads the same as an unset amount.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Private m_Amount As Integer
        Public Property Amount() As Integer
            Get
                Return m_Amount
            End Get
            Set(value As Integer)

                m_Amount = value
            End Set
        End Property

#End Region

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Only True is transmitted, so a failed or unset result arrives as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyReimbursement.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyReimbursement.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
