' Identifies the municipal check payee to delete by carrying the payee object itself in a request
' data contract.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Namespace CheckService.DeleteMunicipalCheckPayee
    <DataContract> Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Left out of the message when Nothing, and no code here creates it, so the property
        ''' returns Nothing until a caller sets it.
        ''' </summary>
        <DataMember(Name:="MunicipalCheckPayee", EmitDefaultValue:=False)> Private m_MunicipalCheckPayee As MunicipalCheckPayee

        Public Sub New()

            MyBase.New()

        End Sub

        Public Property MunicipalCheckPayee() As MunicipalCheckPayee
            Get
                Return m_MunicipalCheckPayee
            End Get
            Set(ByVal Value As MunicipalCheckPayee)
                m_MunicipalCheckPayee = Value
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region
    End Class

End Namespace
