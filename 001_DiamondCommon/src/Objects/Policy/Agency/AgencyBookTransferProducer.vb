' Maps one link row in the agencybooktransferproducer table, pairing a book-transfer id with an
' agency producer id. The DataTable attribute names the connection, the table and the two key
' columns, which match the two fields' DataField columns. Both fields are integers, so
' EmitDefaultValue:=False leaves out a value of 0 and no serialization hooks are defined.
Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency

    <Serializable()>
    <Attributes.IdField()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     Attributes.DataTable("Connection_Company", "agencybooktransferproducer", "",
                                          "agencybooktransfer_id", "agencyproducer_id"),
     Attributes.DataFieldMissing("added_date")>
    Public Class AgencyBookTransferProducer

        Inherits InsTableObject

#Region "Fields"

        ' Define the control and detail's columns for this object.
        <Attributes.DataField("agencybooktransfer_id")>
        <DataMember(Name:="AgencyBookTransfer_id", EmitDefaultValue:=False)>
        Protected m_agencybooktransfer_id As Integer

        <Attributes.DataField("agencyproducer_id")>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
        Protected m_AgencyProducerId As Integer

#End Region

#Region "Constructor"

        Public Sub New()

        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' The property keeps the underscore name AgencyBookTransfer_id, and the same string is the
        ''' DataMember name and the name passed to SetFieldValue.
        ''' </summary>
        Public Property AgencyBookTransfer_id() As Integer
            Get
                Return m_agencybooktransfer_id
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_agencybooktransfer_id, Value, "AgencyBookTransfer_id", True)
            End Set
        End Property

        Public Property AgencyProducerId() As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AgencyProducerId, Value, "AgencyProducerId", True)
            End Set
        End Property


#End Region

    End Class


End Namespace
