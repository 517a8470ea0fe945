' Holds a request payload that points at one imported driver record: the owning policy by PolicyId
' and PolicyImageNum, the driver by SAQImportedDriverNum, and a related transmission by
' ChoicePointTransmissionNum. All four are plain integers with EmitDefaultValue False, so any that
' stays 0 is left out when serialized and comes back as 0, and the properties pass values through
' without checks.
Imports System.Xml.Serialization

Namespace ThirdPartyService.LoadSAQImportedDriver

    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer

        <System.Runtime.Serialization.DataMember(Name:="SAQImportedDriverNum", EmitDefaultValue:=False)> _
        Private m_SAQImportedDriverNum As Integer

        ''' <summary>
        ''' Negative numbers are stored and sent as given; only 0 is suppressed.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)> _
        Private m_ChoicePointTransmissionNum As Integer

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

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property SAQImportedDriverNum As Integer
            Get
                Return m_SAQImportedDriverNum
            End Get
            Set(ByVal value As Integer)
                m_SAQImportedDriverNum = value
            End Set
        End Property

        Public Property ChoicePointTransmissionNum As Integer
            Get
                Return m_ChoicePointTransmissionNum
            End Get
            Set(ByVal value As Integer)
                m_ChoicePointTransmissionNum = value
            End Set
        End Property
#End Region 'Public Properties

    End Class

End Namespace
