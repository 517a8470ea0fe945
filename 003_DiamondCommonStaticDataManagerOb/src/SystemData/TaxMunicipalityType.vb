Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Municipality tax type scoped to one state through StateId.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TaxMunicipalityType
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Leaves both ids at 0 until they are set through the properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Hands the view's underlying row to the base, so views and rows load alike; a Nothing
        ''' view throws NullReferenceException.
        ''' </summary>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Both ids are required columns. A missing column throws ArgumentException and a
            ' DBNull value throws InvalidCastException.
            TaxMunicipalityId = CType(dr("taxmunicipality_id"), Integer)
            ' Runs after TaxMunicipalityId is assigned, so if state_id fails the object keeps the
            ' new municipality id and its old StateId.
            StateId = CType(dr("state_id"), Integer)
        End Sub

        ''' <summary>
        ''' The attribute sits on the field, so the data contract carries the value under the
        ''' property's name.
        ''' </summary>
        <DataMember(Name:="TaxMunicipalityId")> Private m_TaxMunicipalityId As Integer
        Public Property TaxMunicipalityId() As Integer
            Get
                Return m_TaxMunicipalityId
            End Get
            Set(ByVal value As Integer)
                m_TaxMunicipalityId = value
            End Set
        End Property

        <DataMember(Name:="StateId")> Private m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                ' No range check; 0 and negative ids are accepted.
                m_StateId = value
            End Set
        End Property

    End Class

End Namespace
