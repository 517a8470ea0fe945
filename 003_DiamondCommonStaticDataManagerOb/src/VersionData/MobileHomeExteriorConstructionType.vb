' Holds a mobile home exterior construction type as a serializable version object with a single
' integer id. Row-based constructors forward to the base class, and the override reads the id
' column.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MobileHomeExteriorConstructionType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MobileHomeExteriorConstructionTypeId")> Private m_MobileHomeExteriorConstructionTypeId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Reads mobilehomeexteriorconstructiontype_id through the property setter. The column must
        ''' exist and be non-null, or the load throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.MobileHomeExteriorConstructionTypeId = CInt(dr("mobilehomeexteriorconstructiontype_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MobileHomeExteriorConstructionTypeId() As Integer
            Get
                Return m_MobileHomeExteriorConstructionTypeId
            End Get
            Set
                m_MobileHomeExteriorConstructionTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
