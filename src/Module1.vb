''' <summary>
''' Holds the program-wide shared state that forms read and write. This covers company and e-mail
''' settings, the two registration flags, ten reminder slots, and user, inventory, client, invoice
''' and quarterly revenue fields, plus scratch variables reused between forms. Nothing here is
''' initialised or reset on its own, so each value is whatever code last wrote to it. endtheprogram
''' closes file numbers 1 to 6 and then ends the process.
''' </summary>
Module Module1
    ''' <summary>
    ''' Shared file position: Timer1_Tick sets it to 6200 before reading ds, and it keeps that value
    ''' afterwards.
    ''' </summary>
    Public vloc As Long
    Public cname, caddr1, caddr2, cphone, cfax As String
    ''' <summary>
    ''' isreg1 and isreg2 are read together. The title and About hint need both True, while the
    ''' schedules link is blocked only when both are False.
    ''' </summary>
    Public isreg1 As Boolean
    Public printlogo As Boolean
    Public mess1, mess2 As String
    Public taxes As Decimal
    Public invprints As Short
    Public einvprints As Boolean
    Public erprints As Boolean
    Public isreg2, SaveInvExp As Boolean
    Public iren2, iren3, iren4 As String
    Public cemail As String
    Public sendlogo As Boolean
    Public EMLsmtp As String
    Public EMLport As Short
    Public EMLusername, EMLpassword As String
    Public regnum As String
    ''' <summary>
    ''' Reminder slots 1 to 10 share one pattern: Date holds the day, Time holds the seconds after
    ''' midnight added to that day for the due test, and Text holds the message. All three are
    ''' reloaded from file number 1 on every timer tick.
    ''' </summary>
    Public sc1Date As Date
    Public sc1Text As String
    Public sc1Time As Double
    Public sc2Date As Date
    Public sc2Text As String
    Public sc2Time As Double
    Public sc3Date As Date
    Public sc3Text As String
    Public sc3Time As Double
    Public sc4Date As Date
    Public sc4Text As String
    Public sc4Time As Double
    Public sc5Date As Date
    Public sc5Text As String
    Public sc5Time As Double
    Public sc6Date As Date
    Public sc6Text As String
    Public sc6Time As Double
    Public sc7Date As Date
    Public sc7Text As String
    Public sc7Time As Double
    Public sc8Date As Date
    Public sc8Text As String
    Public sc8Time As Double
    Public sc9Date As Date
    Public sc9Text As String
    Public sc9Time As Double
    Public sc10Date As Date
    Public sc10Text As String
    Public sc10Time As Double
    Public numusers As Integer
    Public empfname, euser, epass As String
    ''' <summary>
    ''' Gates the company profile dialog that opens from Label1 on the main form.
    ''' </summary>
    Public admin As Boolean
    Public hiredate As Date
    Public numofitems As Integer
    Public inum, desc As String
    Public price As Decimal
    Public taxable As Boolean
    Public iquant As Integer
    Public icost As Decimal
    Public wquant As Short
    Public ioptional As String
    Public cnums As Integer
    Public clname, claddr1, claddr2, clphone, clfax, clemail As String
    Public clstatus As Short
    Public cldate As Date
    Public clrev As Decimal
    Public clpmt5, clpmt4, clpmt3, clpmt2, clpmt1 As Date
    Public clapmt5, clapmt4, clapmt3, clapmt2, clapmt1 As Decimal
    Public clpmtd5, clpmtd4, clpmtd3, clpmtd2, clpmtd1 As String
    Public clref5, clref4, clref3, clref2, clref1 As Date
    Public claref5, claref4, claref3, claref2, claref1 As Decimal
    Public clrefd5, clrefd4, clrefd3, clrefd2, clrefd1 As String
    Public clmisc As String
    Public cmoney As Decimal
    Public inv_nums As Integer
    Public inv_date As Date
    Public inv_number As Short
    Public inv_po, inv_terms, inv_opt2, inv_opt3, inv_opt4 As String
    Public TheUser As String
    Public inv_wopt2, inv_wopt3, inv_wopt4 As String
    Public inv_to, inv_to1, inv_to2, inv_to3, inv_to_email As String
    Public inv_q1, inv_q2, inv_q3, inv_q4, inv_q5, inv_q6, inv_q7, inv_q8, inv_q9 As Integer
    Public inv_d1, inv_d2, inv_d3, inv_d4, inv_d5, inv_d6, inv_d7, inv_d8, inv_d9 As String
    Public inv_p1, inv_p2, inv_p3, inv_p4, inv_p5, inv_p6, inv_p7, inv_p8, inv_p9 As Decimal
    Public inv_taxp As Decimal
    Public inv_tax1, inv_tax2, inv_tax3, inv_tax4, inv_tax5, inv_tax6, inv_tax7, inv_tax8, inv_tax9 As Boolean
    Public oldinvoice As Boolean
    Public diffhours, hoursworked As Decimal
    ''' <summary>
    ''' Loaded from position 6200 of file number 1 on each reminder tick.
    ''' </summary>
    Public ds As Boolean
    ''' <summary>
    ''' temp is a Long so that it can hold the MsgBox result. For example, the logout prompt
    ''' compares it with vbNo.
    ''' </summary>
    Public temp As Long
    Public temp1 As Integer
    Public temp2, temp3 As String
    Public temp6 As Boolean
    ''' <summary>
    ''' Slot number, 1 to 10, of the reminder whose notice is showing; it is set just before
    ''' ScheduleNotice opens.
    ''' </summary>
    Public stemp1 As Short
    Public temp5 As Decimal
    Public response As Integer
    Public cmoney_location As Integer
    Public tempitem1quantity, tempitem2quantity, tempitem3quantity, tempitem4quantity, tempitem5quantity, tempitem6quantity, tempitem7quantity, tempitem8quantity, tempitem9quantity As Integer
    Public tempitem1location, tempitem2location, tempitem3location, tempitem4location, tempitem5location, tempitem6location, tempitem7location, tempitem8location, tempitem9location As Short
    Public fto As String
    Public FirstUse As Date
    Public StoredYear As Short
    Public GrandCompanyRevenue, GrandCompanyTaxes As Decimal
    Public AccruingRevenueQ1, AccruingRevenueQ2, AccruingRevenueQ3, AccruingRevenueQ4 As Decimal
    Public AccruingTaxesQ1, AccruingTaxesQ2, AccruingTaxesQ3, AccruingTaxesQ4 As Decimal
    Public TotalRefundsQ1, TotalRefundsQ2, TotalRefundsQ3, TotalRefundsQ4 As Decimal
    Public Expenses As Short
    Public ExpenseDescription As String
    Public Q1Expense, Q2Expense, Q3Expense, Q4Expense As Decimal
    Public Q1InvExpenses, Q2InvExpenses, Q3InvExpenses, Q4InvExpenses As Decimal
    Public searchstring As String
    Public KeyBoardString As String
    ''' <summary>
    ''' Closes file numbers 1 to 6, which flushes anything written to them. End then stops the
    ''' process at once, so no form closing events run afterwards.
    ''' </summary>
    Public Sub endtheprogram()
        FileClose(1)
        FileClose(2)
        FileClose(3)
        FileClose(4)
        FileClose(5)
        FileClose(6)
        End
    End Sub
End Module
