' Designer-generated partial part of a Windows Forms form class. It declares grid columns, one tab
' page and one grid as WithEvents controls, plus a public DataSet and numeric totals held at form
' level. The columns fall into three suffixed groups (debit1IB, Credit2IB and Credit3IB), an
' unsuffixed group of twelve, and a five-column group whose names end in an underscore. Because
' the class is Partial, every field here is shared with all other parts of
' frmCantruCongnoNhapXuat. The DesignerGenerated attribute marks the class for the Windows Forms
' Designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCantruCongnoNhapXuat
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Eleven columns, from here through Notedebit1IB, carry the debit1IB suffix. WithEvents lets
    ''' methods in any part of the class handle their events with a Handles clause, and Friend keeps
    ''' them reachable only within the assembly.
    ''' </summary>
    Friend WithEvents DebitNo1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerIDdebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Itemsdebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CURRENCYdebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONTAINER_TYPEdebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantitydebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPriceDebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pricetruocthuedebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxpricedebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pricedebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Notedebit1IB As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Nineteen columns through NoteCredit2IB share the 2IB suffix. The first eight (PayCheck,
    ''' bl_id, tenkhachhang, FileNo, billno, billnophu, date_of_issue, SaleName) have no counterpart
    ''' in the debit1IB group, while the last eleven repeat that group's fields under Credit names.
    ''' </summary>
    Friend WithEvents PayCheckCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bl_id2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tenkhachhang2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileNo2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billno2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billnophu2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents date_of_issue2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleName2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditNo2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerIDCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemsCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CURRENCYCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONTAINER_TYPECredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPriceCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PricetruocthueCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxpriceCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteCredit2IB As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Same nineteen-field layout as the 2IB group but with the 3IB suffix, so renaming a field in
    ''' one group does not rename its twin in the other.
    ''' </summary>
    Friend WithEvents PayCheckCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bl_id3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tenkhachhang3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileNo3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billno3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents billnophu3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents date_of_issue3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleName3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditNo3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerIDCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemsCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CURRENCYCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONTAINER_TYPECredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPriceCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PricetruocthueCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taxpriceCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteCredit3IB As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Twelve columns without a group suffix, ending with curr. The names pair Debit with DebitVND
    ''' and Credit with CreditVND.
    ''' </summary>
    Friend WithEvents Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ref As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Master As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents House As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ETD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VesselVoy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitVND As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditVND As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents curr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' dgdTotal is the only DataGridView declared here. Its five columns below reuse the Customer,
    ''' Debit, DebitVND, Credit and CreditVND names with a trailing underscore. Since Visual Basic
    ''' identifiers ignore case, that underscore is what keeps customer_ from colliding with
    ''' Customer.
    ''' </summary>
    Friend WithEvents dgdTotal As System.Windows.Forms.DataGridView
    Friend WithEvents customer_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents debit_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents debitvnd_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents credit_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents creditvnd_ As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Public and not assigned here, so it holds Nothing until other code sets it.
    ''' </summary>
    Public dsdataBookingInfor As DataSet
    ''' <summary>
    ''' Dim at class level makes these Private instance fields, and all four Doubles start at 0.
    ''' </summary>
    Dim t1usd, t1vnd, t2usd, t2vnd As Double
    ''' <summary>
    ''' A second set of four with an i suffix, also starting at 0 and kept apart from the set above.
    ''' </summary>
    Dim t1usdi, t1vndi, t2usdi, t2vndi As Double
    ''' <summary>
    ''' Both Integers start at 0.
    ''' </summary>
    Dim rowS, thanhtoan As Integer
    ''' <summary>
    ''' Four totals ending in OB, split by Debit/Credit and USD/VND, all starting at 0.
    ''' </summary>
    Dim TongDebitUSDOB, TongDebitVNDOB, TongCreditUSDOB, TongCreditVNDOB As Double
    ''' <summary>
    ''' The matching four totals ending in IB, separate fields from the OB set, also starting at 0.
    ''' </summary>
    Dim TongDebitUSDIB, TongDebitVNDIB, TongCreditUSDIB, TongCreditVNDIB As Double
End Class
