' Declares the IUIConfigDataManager web service binding with four web methods: hash validation on
' a ByRef DataSet, fetching a DataSet, and two clearing calls, one taking a Boolean.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Web.Services

Namespace Global.Diamond.Common.StaticDataManager.Interfaces
    <WebServiceBinding(Name:="IUIConfigDataManager", Namespace:="http://www.vendor.example/diamond/UIConfigDataManager")> _
    Public Interface IUIConfigDataManager

        <WebMethod()> Sub ValidateHashes(ByRef dataUpdates As DataSet)

        <WebMethod()> Function GetData() As DataSet

        <WebMethod()> Sub ClearDataAsRoot()

        <WebMethod()> Sub ClearData(rootClearer As Boolean)

    End Interface
End Namespace
