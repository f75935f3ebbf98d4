' Holds a customer tax form's shared state (a recordset, status and filter text, public result
' fields and a DataSet) plus SQL fragments for querying customer tax rows.
Option Strict Off
Option Explicit On
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Public Class frmCustomerTax
    Private rsShipperList As New ADODB.Recordset
    Private mStatus As String
    Private mFilter As String
    Public blnUpdated As Boolean
    Public mTaxInvoiceId As String
    Public oTable As DataTable
    Public ds As New DataSet
    ''' <summary>
    ''' Holds only the column list with no FROM clause; [Date] is bracketed so it is read as a
    ''' column name.
    ''' </summary>
    Const strCustomerTaxSelect As String = "SELECT customer_id, Company, Address , TaxCode, AccountBankID,bank,AccountNo,serialNo,InvoiceNo,[Date],Exchangerate,currency,MethodPayment,director,customer, approve,editable,continued,userid,updatetime "
    ''' <summary>
    ''' Each ORDER BY fragment begins with a space so it can be appended directly after a query's
    ''' FROM or WHERE text.
    ''' </summary>
    Const strCustomerTaxOrder1 As String = " ORDER BY SerialNo  Desc "
    Const strCustomerTaxOrder2 As String = " ORDER BY UpdateTime Desc "
End Class
