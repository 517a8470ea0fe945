Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Holds one integer id for a versioned lookup entry built on GenericVersionObject, and carries
    ''' it through data-contract serialization. An instance comes empty from the parameterless
    ''' constructor, or from a DataRow or DataRowView passed to the base. The override copies the id
    ''' column into the field behind the public property.
    ''' </summary>
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MiningPropertiesBusinessIncomeType
        Inherits GenericVersionObject

#Region "DataMembers"

        ''' <summary>
        ''' The contract name "MiningPropertiesBusinessIncomeTypeId" must match clients exactly.
        ''' </summary>
        <DataMember(Name:="MiningPropertiesBusinessIncomeTypeId")> Private m_MiningPropertiesBusinessIncomeTypeId As Integer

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
        ''' Throws if the id column is missing or DBNull; there is no default.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' CInt accepts any boxed number or numeric string, so a Long 7 and the text "7" both
            ' give 7. A value above Integer.MaxValue throws OverflowException.
            Me.MiningPropertiesBusinessIncomeTypeId = CInt(dr("miningpropertiesbusinessincometype_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MiningPropertiesBusinessIncomeTypeId() As Integer
            Get
                Return m_MiningPropertiesBusinessIncomeTypeId
            End Get
            Set
                m_MiningPropertiesBusinessIncomeTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
