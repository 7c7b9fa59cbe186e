Public Class ReportSchemaFather
    Dim StoredStudFirstName As String
    Public Property firstname() As String
        Get
            Return StoredStudFirstName
        End Get
        Set(ByVal Value As String)
            StoredStudFirstName = Value
        End Set
    End Property
    Dim StoredStudMiddleName As String
    Public Property middlenames() As String
        Get
            Return StoredStudMiddleName
        End Get
        Set(ByVal Value As String)
            StoredStudMiddleName = Value
        End Set
    End Property
    Dim StoredStudLastName As String
    Public Property lastname() As String
        Get
            Return StoredStudLastName
        End Get
        Set(ByVal Value As String)
            StoredStudLastName = Value
        End Set
    End Property
    Dim StoredFirstName As String
    Public Property FatherFirstName() As String
        Get
            Return StoredFirstName
        End Get
        Set(ByVal Value As String)
            StoredFirstName = Value
        End Set
    End Property
    Dim StoredLastName As String
    Public Property FatherLastName() As String
        Get
            Return StoredLastName
        End Get
        Set(ByVal Value As String)
            StoredLastName = Value
        End Set
    End Property
    Dim StoredPhone As String
    Public Property F_CellPhone() As String
        Get
            Return StoredPhone
        End Get
        Set(ByVal Value As String)
            StoredPhone = Value
        End Set
    End Property

    Dim StoredEmail As String
    Public Property F_EmailAddress() As String
        Get
            Return StoredEmail
        End Get
        Set(ByVal Value As String)
            StoredEmail = Value
        End Set
    End Property

End Class
Public Class ReportSchemaMother
    Dim StoredStudFirstName As String
    Public Property firstname() As String
        Get
            Return StoredStudFirstName
        End Get
        Set(ByVal Value As String)
            StoredStudFirstName = Value
        End Set
    End Property
    Dim StoredStudMiddleName As String
    Public Property middlenames() As String
        Get
            Return StoredStudMiddleName
        End Get
        Set(ByVal Value As String)
            StoredStudMiddleName = Value
        End Set
    End Property
    Dim StoredStudLastName As String
    Public Property lastname() As String
        Get
            Return StoredStudLastName
        End Get
        Set(ByVal Value As String)
            StoredStudLastName = Value
        End Set
    End Property
    Dim StoredFirstName As String
    Public Property MotherFirstName() As String
        Get
            Return StoredFirstName
        End Get
        Set(ByVal Value As String)
            StoredFirstName = Value
        End Set
    End Property
    Dim StoredLastName As String
    Public Property MotherLastName() As String
        Get
            Return StoredLastName
        End Get
        Set(ByVal Value As String)
            StoredLastName = Value
        End Set
    End Property
    Dim StoredPhone As String
    Public Property M_CellPhone() As String
        Get
            Return StoredPhone
        End Get
        Set(ByVal Value As String)
            StoredPhone = Value
        End Set
    End Property

    Dim StoredEmail As String
    Public Property M_EmailAddress() As String
        Get
            Return StoredEmail
        End Get
        Set(ByVal Value As String)
            StoredEmail = Value
        End Set
    End Property

End Class

Public Class ReportSchemaGuardian
    Dim StoredStudFirstName As String
    Public Property firstname() As String
        Get
            Return StoredStudFirstName
        End Get
        Set(ByVal Value As String)
            StoredStudFirstName = Value
        End Set
    End Property
    Dim StoredStudMiddleName As String
    Public Property middlenames() As String
        Get
            Return StoredStudMiddleName
        End Get
        Set(ByVal Value As String)
            StoredStudMiddleName = Value
        End Set
    End Property
    Dim StoredStudLastName As String
    Public Property lastname() As String
        Get
            Return StoredStudLastName
        End Get
        Set(ByVal Value As String)
            StoredStudLastName = Value
        End Set
    End Property
    Dim StoredFirstName As String
    Public Property G_FirstName() As String
        Get
            Return StoredFirstName
        End Get
        Set(ByVal Value As String)
            StoredFirstName = Value
        End Set
    End Property
    Dim StoredLastName As String
    Public Property G_LastName() As String
        Get
            Return StoredLastName
        End Get
        Set(ByVal Value As String)
            StoredLastName = Value
        End Set
    End Property
    Dim StoredPhone As String
    Public Property G_CellPhone() As String
        Get
            Return StoredPhone
        End Get
        Set(ByVal Value As String)
            StoredPhone = Value
        End Set
    End Property

    Dim StoredEmail As String
    Public Property G_EmailAddress() As String
        Get
            Return StoredEmail
        End Get
        Set(ByVal Value As String)
            StoredEmail = Value
        End Set
    End Property

End Class

Public Class ReportSchemaStaffList
    Dim StoredFirstName As String
    Public Property firstname() As String
        Get
            Return StoredFirstName
        End Get
        Set(ByVal Value As String)
            StoredFirstName = Value
        End Set
    End Property
    Dim StoredMiddleName As String
    Public Property middlename() As String
        Get
            Return StoredMiddleName
        End Get
        Set(ByVal Value As String)
            StoredMiddleName = Value
        End Set
    End Property
    Dim StoredLastName As String
    Public Property lastname() As String
        Get
            Return StoredLastName
        End Get
        Set(ByVal Value As String)
            StoredLastName = Value
        End Set
    End Property

    Dim StoredStaffID As String
    Public Property staffID() As String
        Get
            Return StoredStaffID
        End Get
        Set(ByVal Value As String)
            StoredStaffID = Value
        End Set
    End Property

    Dim StoredPhone As String
    Public Property phone() As String
        Get
            Return StoredPhone
        End Get
        Set(ByVal Value As String)
            StoredPhone = Value
        End Set
    End Property

    Dim StoredEmail As String
    Public Property email() As String
        Get
            Return StoredEmail
        End Get
        Set(ByVal Value As String)
            StoredEmail = Value
        End Set
    End Property


End Class

Public Class ReportSchemaYearAdmitted
    Dim Storedfirstname As String
    Public Property firstname() As String
        Get
            Return Storedfirstname
        End Get
        Set(ByVal Value As String)
            Storedfirstname = Value
        End Set
    End Property

    Dim StoredClassName As String
    Public Property classname() As String
        Get
            Return StoredClassName
        End Get
        Set(ByVal Value As String)
            StoredClassName = Value
        End Set
    End Property

    Dim Storedlastname As String
    Public Property lastname() As String
        Get
            Return Storedlastname
        End Get
        Set(ByVal Value As String)
            Storedlastname = Value
        End Set
    End Property
    Dim Storedmiddlenames As String
    Public Property middlenames() As String
        Get
            Return Storedmiddlenames
        End Get
        Set(ByVal Value As String)
            Storedmiddlenames = Value
        End Set
    End Property

End Class

Public Class ReportSchemaDateAdmitted
    Dim Storedfirstname As String
    Public Property firstname() As String
        Get
            Return Storedfirstname
        End Get
        Set(ByVal Value As String)
            Storedfirstname = Value
        End Set
    End Property

    Dim StoredClassName As String
    Public Property classname() As String
        Get
            Return StoredClassName
        End Get
        Set(ByVal Value As String)
            StoredClassName = Value
        End Set
    End Property

    Dim Storedlastname As String
    Public Property lastname() As String
        Get
            Return Storedlastname
        End Get
        Set(ByVal Value As String)
            Storedlastname = Value
        End Set
    End Property
    Dim Storedmiddlenames As String
    Public Property middlenames() As String
        Get
            Return Storedmiddlenames
        End Get
        Set(ByVal Value As String)
            Storedmiddlenames = Value
        End Set
    End Property

End Class

Public Class ReportSchemaDailyCash
    Dim StoredReceiptNo As String
    Public Property ReceiptNo() As String
        Get
            Return StoredReceiptNo
        End Get
        Set(ByVal Value As String)
            StoredReceiptNo = Value
        End Set
    End Property

    Dim StoredPayInSlipNo As String
    Public Property PayInSlipNo() As String
        Get
            Return StoredPayInSlipNo
        End Get
        Set(ByVal Value As String)
            StoredPayInSlipNo = Value
        End Set
    End Property

    Dim StoredBranch As String
    Public Property Branch() As String
        Get
            Return StoredBranch
        End Get
        Set(ByVal Value As String)
            StoredBranch = Value
        End Set
    End Property

    Dim StoredBank As String
    Public Property Bank() As String
        Get
            Return StoredBank
        End Get
        Set(ByVal Value As String)
            StoredBank = Value
        End Set
    End Property

    Dim Storedpayinslip As String

    Dim Storedbankdraft As String
    Public Property bankdraft() As String
        Get
            Return Storedbankdraft
        End Get
        Set(ByVal Value As String)
            Storedbankdraft = Value
        End Set
    End Property
    Dim Storedquantity As Decimal
    Public Property quantity() As Decimal
        Get
            Return Storedquantity
        End Get
        Set(ByVal Value As Decimal)
            Storedquantity = Value
        End Set
    End Property

    Dim StoredReceivedBy As String
    Public Property ReceivedBy() As String
        Get
            Return StoredReceivedBy
        End Get
        Set(ByVal Value As String)
            StoredReceivedBy = Value
        End Set
    End Property


    Dim Storedbankdraftamount As Decimal
    Public Property Bankdraftamount() As Decimal
        Get
            Return Storedbankdraftamount
        End Get
        Set(ByVal Value As Decimal)
            Storedbankdraftamount = Value
        End Set

    End Property

    Dim Storedpayinslipamount As Decimal
    Public Property payinslipamount() As String
        Get
            Return Storedpayinslipamount
        End Get
        Set(ByVal Value As String)
            Storedpayinslipamount = Value
        End Set

    End Property

    Dim Storedchequeno As String
    Public Property chequeno() As String
        Get
            Return Storedchequeno
        End Get
        Set(ByVal Value As String)
            Storedchequeno = Value
        End Set
    End Property

    Dim Storedunitprice As Decimal
    Public Property Unitprice() As Decimal
        Get
            Return Storedunitprice
        End Get
        Set(ByVal Value As Decimal)
            Storedunitprice = Value
        End Set
    End Property

    Dim Storedchequeamount As Decimal
    Public Property Chequeamount() As Decimal
        Get
            Return Storedchequeamount
        End Get
        Set(ByVal Value As Decimal)
            Storedchequeamount = Value
        End Set
    End Property

    Dim Storedcashpayment As String

    Dim Storedchequepayment As String
    Public Property chequepayment() As String
        Get
            Return Storedchequepayment
        End Get
        Set(ByVal Value As String)
            Storedchequepayment = Value
        End Set
    End Property

    Dim Storedclassname As String
    Public Property classname() As String
        Get
            Return Storedclassname
        End Get
        Set(ByVal Value As String)
            Storedclassname = Value
        End Set
    End Property

    Dim StoredPaymentDate As String
    Public Property PaymentDate() As String
        Get
            Return StoredPaymentDate
        End Get
        Set(ByVal Value As String)
            StoredPaymentDate = Value
        End Set
    End Property

    Dim Storedtotalprice As Decimal
    Public Property totalprice() As Decimal
        Get
            Return Storedtotalprice
        End Get
        Set(ByVal Value As Decimal)
            Storedtotalprice = Value
        End Set
    End Property

    Dim Storeditemname As String
    Public Property itemname() As String
        Get
            Return Storeditemname
        End Get
        Set(ByVal Value As String)
            Storeditemname = Value
        End Set
    End Property

    Dim StoredStudentID As String
    Public Property StudentID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal Value As String)
            StoredStudentID = Value
        End Set
    End Property

    Dim StoredStudentName As String
    Public Property Studentname() As String
        Get
            Return StoredStudentName
        End Get
        Set(ByVal Value As String)
            StoredStudentName = Value
        End Set
    End Property


End Class

Public Class ReportSchemaInventory

    Dim StoredTerm As String
    Public Property Term() As String
        Get
            Return StoredTerm
        End Get
        Set(ByVal Value As String)
            StoredTerm = Value
        End Set
    End Property

    Dim StoredAcademicYear As String
    Public Property AcademicYear() As String
        Get
            Return StoredAcademicYear
        End Get
        Set(ByVal Value As String)
            StoredAcademicYear = Value
        End Set
    End Property

    Dim StoredClassName As String
    Public Property classname() As String
        Get
            Return StoredClassName
        End Get
        Set(ByVal Value As String)
            StoredClassName = Value
        End Set
    End Property
    Dim StoredTeacher As String
    Public Property teacher() As String
        Get
            Return StoredTeacher
        End Get
        Set(ByVal Value As String)
            StoredTeacher = Value
        End Set
    End Property

    Dim StoredNoChair As Short
    Public Property nochair() As String
        Get
            Return StoredNoChair
        End Get
        Set(ByVal Value As String)
            StoredNoChair = Value
        End Set
    End Property

    Dim StoredNoTable As Short
    Public Property notable() As String
        Get
            Return StoredNoTable
        End Get
        Set(ByVal Value As String)
            StoredNoTable = Value
        End Set
    End Property

    Dim StoredNoCupboard As Short
    Public Property nocupboard() As String
        Get
            Return StoredNoCupboard
        End Get
        Set(ByVal Value As String)
            StoredNoCupboard = Value
        End Set
    End Property

    Dim StoredNoFan As Short
    Public Property nofans() As Decimal
        Get
            Dim val As New Decimal(StoredNoFan)
            Return val
        End Get
        Set(ByVal Value As Decimal)  'Should be used when Numbers are handled
            StoredNoFan = Value
        End Set
    End Property


    Dim StoredNoLight As Short
    Public Property nolight() As String
        Get
            Return StoredNoLight
        End Get
        Set(ByVal Value As String)
            StoredNoLight = Value
        End Set
    End Property

    Dim Storedchalkboard As String
    Public Property chalkboard() As Decimal
        Get
            Return Storedchalkboard
        End Get
        Set(ByVal Value As Decimal)
            Storedchalkboard = Value
        End Set
    End Property
    Dim Storedchairreplace As String
    Public Property chairreplace() As String
        Get
            Return Storedchairreplace
        End Get
        Set(ByVal Value As String)
            Storedchairreplace = Value
        End Set
    End Property

    Dim Storedchairrepair As String
    Public Property chairrepair() As String
        Get
            Return Storedchairrepair
        End Get
        Set(ByVal Value As String)
            Storedchairrepair = Value
        End Set
    End Property

    Dim Storedtablereplace As String
    Public Property tablereplace() As String
        Get
            Return Storedtablereplace
        End Get
        Set(ByVal Value As String)
            Storedtablereplace = Value
        End Set
    End Property


    Dim Storedtablerepair As String
    Public Property tablerepair() As Decimal
        Get
            Return Storedtablerepair
        End Get
        Set(ByVal Value As Decimal)
            Storedtablerepair = Value
        End Set
    End Property

    Dim Storedfanreplace As String
    Public Property fanreplace() As Decimal
        Get
            Return Storedfanreplace
        End Get
        Set(ByVal Value As Decimal)
            Storedfanreplace = Value
        End Set
    End Property

    Dim Storedfanrepair As String
    Public Property fanrepair() As String
        Get
            Return Storedfanrepair
        End Get
        Set(ByVal Value As String)
            Storedfanrepair = Value
        End Set
    End Property

    Dim Storedlightreplace As String
    Public Property lightreplace() As String
        Get
            Return Storedlightreplace
        End Get
        Set(ByVal Value As String)
            Storedlightreplace = Value
        End Set
    End Property

    Dim Storedlightrepair As String
    Public Property lightrepair() As String
        Get
            Return Storedlightrepair
        End Get
        Set(ByVal Value As String)
            Storedlightrepair = Value
        End Set
    End Property

    Dim Storedcupboardreplace As String
    Public Property cupboardreplace() As Decimal
        Get
            Return Storedcupboardreplace
        End Get
        Set(ByVal Value As Decimal)
            Storedcupboardreplace = Value
        End Set
    End Property

    Dim Storedcupboardrepair As String
    Public Property cupboardrepair() As String
        Get
            Return Storedcupboardrepair
        End Get
        Set(ByVal Value As String)
            Storedcupboardrepair = Value
        End Set
    End Property

    Dim Storedchalkboardrepair As String
    Public Property chalkboardrepair() As String
        Get
            Return Storedchalkboardrepair
        End Get
        Set(ByVal Value As String)
            Storedchalkboardrepair = Value
        End Set
    End Property


    Dim Storedchalkboardreplace As String
    Public Property chalkboardreplace() As String
        Get
            Return Storedchalkboardreplace
        End Get
        Set(ByVal Value As String)
            Storedchalkboardreplace = Value
        End Set
    End Property

    Dim Storedteachchreplace As String
    Public Property teachchreplace() As String
        Get
            Return Storedteachchreplace
        End Get
        Set(ByVal Value As String)
            Storedteachchreplace = Value
        End Set
    End Property

    Dim Storedteachchrepair As String
    Public Property teachchrepair() As String
        Get
            Return Storedteachchrepair
        End Get
        Set(ByVal Value As String)
            Storedteachchrepair = Value
        End Set
    End Property


    Dim Storedteachtareplace As String
    Public Property teachtareplace() As String
        Get
            Return Storedteachtareplace
        End Get
        Set(ByVal Value As String)
            Storedteachtareplace = Value
        End Set
    End Property

    Dim Storedteachtarepair As String
    Public Property teachtarepair() As String
        Get
            Return Storedteachtarepair
        End Get
        Set(ByVal Value As String)
            Storedteachtarepair = Value
        End Set
    End Property

    Dim Storedother As String
    Public Property other() As String
        Get
            Return Storedother
        End Get
        Set(ByVal Value As String)
            Storedother = Value
        End Set
    End Property

    Dim Storedremarks As String
    Public Property remarks() As String
        Get
            Return Storedremarks
        End Get
        Set(ByVal Value As String)
            Storedremarks = Value
        End Set
    End Property

    Dim Storedrecorddate As String
    Public Property recorddate() As String
        Get
            Return Storedrecorddate
        End Get
        Set(ByVal Value As String)
            Storedrecorddate = Value
        End Set
    End Property

End Class

Public Class ReportSchemaTransporationFee

    Dim StoredID As Integer
    Public Property ID() As Integer
        Get
            Return StoredID
        End Get
        Set(ByVal Value As Integer)
            StoredID = Value
        End Set
    End Property

    Dim StoredStudentID As String
    Public Property StudentID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal Value As String)
            StoredStudentID = Value
        End Set
    End Property

    Dim StoredStudentName As String
    Public Property StudentName() As String
        Get
            Return StoredStudentName
        End Get
        Set(ByVal Value As String)
            StoredStudentName = Value
        End Set
    End Property

    Dim StoredAcademicYear As String
    Public Property AcademicYear() As String
        Get
            Return StoredAcademicYear
        End Get
        Set(ByVal Value As String)
            StoredAcademicYear = Value
        End Set
    End Property


    Dim StoredTerm As String
    Public Property Term() As String
        Get
            Return StoredTerm
        End Get
        Set(ByVal Value As String)
            StoredTerm = Value
        End Set
    End Property


    Dim StoredMondayAmt As Decimal
    Public Property Mon() As Decimal
        Get
            Return StoredMondayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredMondayAmt = Value
        End Set
    End Property


    Dim StoredTuesdayAmt As Decimal
    Public Property Tue() As Decimal
        Get
            Return StoredTuesdayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredTuesdayAmt = Value
        End Set
    End Property


    Dim StoredWednesdayAmt As Decimal
    Public Property Wed() As Decimal
        Get
            Return StoredWednesdayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredWednesdayAmt = Value
        End Set
    End Property


    Dim StoredThursdayAmt As Decimal
    Public Property Thur() As Decimal
        Get
            Return StoredThursdayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredThursdayAmt = Value
        End Set
    End Property


    Dim StoredFridayAmt As Decimal
    Public Property Fri() As Decimal
        Get
            Return StoredFridayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredFridayAmt = Value
        End Set
    End Property


    Dim StoredMondayDate As Date
    Public Property Date1() As Date
        Get
            Return StoredMondayDate
        End Get
        Set(ByVal Value As Date)
            StoredMondayDate = Value
        End Set
    End Property


    Dim StoredTuesdayDate As Date
    Public Property Date2() As Date
        Get
            Return StoredTuesdayDate
        End Get
        Set(ByVal Value As Date)
            StoredTuesdayDate = Value
        End Set
    End Property


    Dim StoredWednesdayDate As Date
    Public Property Date3() As Date
        Get
            Return StoredWednesdayDate
        End Get
        Set(ByVal Value As Date)
            StoredWednesdayDate = Value
        End Set
    End Property


    Dim StoredThursdayDate As Date
    Public Property Date4() As Date
        Get
            Return StoredThursdayDate
        End Get
        Set(ByVal Value As Date)
            StoredThursdayDate = Value
        End Set
    End Property


    Dim StoredFridayDate As Date
    Public Property Date5() As Date
        Get
            Return StoredFridayDate
        End Get
        Set(ByVal Value As Date)
            StoredFridayDate = Value
        End Set
    End Property

    Dim StoredTotalFee As String
    Public Property TotalFee() As Decimal
        Get
            Return StoredTotalFee
        End Get
        Set(ByVal Value As Decimal)
            StoredTotalFee = Value
        End Set
    End Property


    Dim StoredAmtPaid As Decimal
    Public Property AmtPaid() As Decimal
        Get
            Return StoredAmtPaid
        End Get
        Set(ByVal value As Decimal)
            StoredAmtPaid = value
        End Set
    End Property

    Dim StoredWeekName As String
    Public Property WeekName() As String
        Get
            Return StoredWeekName
        End Get
        Set(ByVal Value As String)
            StoredWeekName = Value
        End Set
    End Property

    Dim StoredBalance As Decimal
    Public Property Balance() As Decimal
        Get
            Return StoredBalance
        End Get
        Set(ByVal Value As Decimal)
            StoredBalance = Value
        End Set
    End Property
End Class


Public Class ReportSchemaFeedingFee

    Dim StoredID As Integer
    Public Property ID() As Integer
        Get
            Return StoredID
        End Get
        Set(ByVal Value As Integer)
            StoredID = Value
        End Set
    End Property

    Dim StoredStudentID As String
    Public Property StudentID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal Value As String)
            StoredStudentID = Value
        End Set
    End Property

    Dim StoredStudentName As String
    Public Property StudentName() As String
        Get
            Return StoredStudentName
        End Get
        Set(ByVal Value As String)
            StoredStudentName = Value
        End Set
    End Property

    Dim StoredAcademicYear As String
    Public Property AcademicYear() As String
        Get
            Return StoredAcademicYear
        End Get
        Set(ByVal Value As String)
            StoredAcademicYear = Value
        End Set
    End Property


    Dim StoredTerm As String
    Public Property Term() As String
        Get
            Return StoredTerm
        End Get
        Set(ByVal Value As String)
            StoredTerm = Value
        End Set
    End Property


    Dim StoredMondayAmt As Decimal
    Public Property Mon() As Decimal
        Get
            Return StoredMondayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredMondayAmt = Value
        End Set
    End Property


    Dim StoredTuesdayAmt As Decimal
    Public Property Tue() As Decimal
        Get
            Return StoredTuesdayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredTuesdayAmt = Value
        End Set
    End Property


    Dim StoredWednesdayAmt As Decimal
    Public Property Wed() As Decimal
        Get
            Return StoredWednesdayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredWednesdayAmt = Value
        End Set
    End Property


    Dim StoredThursdayAmt As Decimal
    Public Property Thur() As Decimal
        Get
            Return StoredThursdayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredThursdayAmt = Value
        End Set
    End Property


    Dim StoredFridayAmt As Decimal
    Public Property Fri() As Decimal
        Get
            Return StoredFridayAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredFridayAmt = Value
        End Set
    End Property


    Dim StoredMondayDate As Date
    Public Property Date1() As Date
        Get
            Return StoredMondayDate
        End Get
        Set(ByVal Value As Date)
            StoredMondayDate = Value
        End Set
    End Property


    Dim StoredTuesdayDate As Date
    Public Property Date2() As Date
        Get
            Return StoredTuesdayDate
        End Get
        Set(ByVal Value As Date)
            StoredTuesdayDate = Value
        End Set
    End Property


    Dim StoredWednesdayDate As Date
    Public Property Date3() As Date
        Get
            Return StoredWednesdayDate
        End Get
        Set(ByVal Value As Date)
            StoredWednesdayDate = Value
        End Set
    End Property


    Dim StoredThursdayDate As Date
    Public Property Date4() As Date
        Get
            Return StoredThursdayDate
        End Get
        Set(ByVal Value As Date)
            StoredThursdayDate = Value
        End Set
    End Property


    Dim StoredFridayDate As Date
    Public Property Date5() As Date
        Get
            Return StoredFridayDate
        End Get
        Set(ByVal Value As Date)
            StoredFridayDate = Value
        End Set
    End Property

    Dim StoredTotalFee As String
    Public Property TotalFee() As Decimal
        Get
            Return StoredTotalFee
        End Get
        Set(ByVal Value As Decimal)
            StoredTotalFee = Value
        End Set
    End Property


    Dim StoredAmtPaid As Decimal
    Public Property AmtPaid() As Decimal
        Get
            Return StoredAmtPaid
        End Get
        Set(ByVal value As Decimal)
            StoredAmtPaid = value
        End Set
    End Property

    Dim StoredWeekName As String
    Public Property WeekName() As String
        Get
            Return StoredWeekName
        End Get
        Set(ByVal Value As String)
            StoredWeekName = Value
        End Set
    End Property

    Dim StoredBalance As Decimal
    Public Property Balance() As Decimal
        Get
            Return StoredBalance
        End Get
        Set(ByVal Value As Decimal)
            StoredBalance = Value
        End Set
    End Property
End Class

Public Class ReportSchemaFeedingReceived
    Dim StoredStudentID As String
    Public Property StudentID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal Value As String)
            StoredStudentID = Value
        End Set
    End Property

    Dim StoredStudentName As String
    Public Property StudentName() As String
        Get
            Return StoredStudentName
        End Get
        Set(ByVal Value As String)
            StoredStudentName = Value
        End Set
    End Property

    Dim StoredAcademicYear As String
    Public Property AcademicYear() As String
        Get
            Return StoredAcademicYear
        End Get
        Set(ByVal Value As String)
            StoredAcademicYear = Value
        End Set
    End Property

    Dim StoredTerm As String
    Public Property Term() As String
        Get
            Return StoredTerm
        End Get
        Set(ByVal Value As String)
            StoredTerm = Value
        End Set
    End Property

    Dim StoredClassName As String
    Public Property ClassName() As String
        Get
            Return StoredClassName
        End Get
        Set(ByVal Value As String)
            StoredClassName = Value
        End Set
    End Property

    Dim StoredReceiptNo As String
    Public Property ReceiptNo() As String
        Get
            Return StoredReceiptNo
        End Get
        Set(ByVal Value As String)
            StoredReceiptNo = Value
        End Set
    End Property

    Dim StoredReceivedBy As String
    Public Property ReceivedBy() As String
        Get
            Return StoredReceivedBy
        End Get
        Set(ByVal Value As String)
            StoredReceivedBy = Value
        End Set
    End Property

    Dim StoredNarration As String
    Public Property Narration() As String
        Get
            Return StoredNarration
        End Get
        Set(ByVal Value As String)
            StoredNarration = Value
        End Set
    End Property


    Dim StoredFeeAmt As Decimal
    Public Property FeeAmt() As Decimal
        Get
            Return StoredFeeAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredFeeAmt = Value
        End Set
    End Property

    Dim StoredPaidDate As Date
    Public Property PaidDate() As Date
        Get
            Return StoredPaidDate
        End Get
        Set(ByVal Value As Date)
            StoredPaidDate = Value
        End Set
    End Property


End Class

Public Class ReportSchemaStudentLedger

    Dim StoredStudentName As String
    Public Property StudentName() As String
        Get
            Return StoredStudentName
        End Get
        Set(ByVal Value As String)
            StoredStudentName = Value
        End Set
    End Property

    Dim StoredStudentID As String
    Public Property StudentID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal Value As String)
            StoredStudentID = Value
        End Set
    End Property

    Dim StoredTransDate As Date
    Public Property TransDate() As Date
        Get
            Return StoredTransDate
        End Get
        Set(ByVal Value As Date)
            StoredTransDate = Value
        End Set
    End Property

    Dim StoredParticulars As String
    Public Property Particulars() As String
        Get
            Return StoredParticulars
        End Get
        Set(ByVal Value As String)
            StoredParticulars = Value
        End Set
    End Property

    Dim StoredReceiptNo As String
    Public Property ReceiptNo() As String
        Get
            Return StoredReceiptNo
        End Get
        Set(ByVal Value As String)
            StoredReceiptNo = Value
        End Set
    End Property

    Dim StoredDebit As Decimal
    Public Property Debit() As String
        Get
            Return StoredParticulars
        End Get
        Set(ByVal Value As String)
            StoredParticulars = Value
        End Set
    End Property

    Dim StoredCredit As Decimal
    Public Property Credit() As Decimal
        Get
            Return StoredCredit
        End Get
        Set(ByVal Value As Decimal)
            StoredCredit = Value
        End Set
    End Property

    Dim StoredBalance As Decimal
    Public Property Balance() As Decimal
        Get
            Return StoredBalance
        End Get
        Set(ByVal Value As Decimal)
            StoredBalance = Value
        End Set
    End Property
End Class

Public Class ReportSchemaArrears
    Dim StoredStudentFirstName As String
    Public Property FirstName() As String
        Get
            Return StoredStudentFirstName
        End Get
        Set(ByVal Value As String)
            StoredStudentFirstName = Value
        End Set
    End Property

    Dim StoredStudentMiddleName As String
    Public Property MiddleNames() As String
        Get
            Return StoredStudentMiddleName
        End Get
        Set(ByVal Value As String)
            StoredStudentMiddleName = Value
        End Set
    End Property

    Dim StoredStudentLastName As String
    Public Property LastName() As String
        Get
            Return StoredStudentLastName
        End Get
        Set(ByVal Value As String)
            StoredStudentLastName = Value
        End Set
    End Property

    Dim StoredAmt As Decimal
    Public Property Arrears() As Decimal
        Get
            Return StoredAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredAmt = Value
        End Set
    End Property

    Dim StoredStudentID As String
    Public Property studentid() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal Value As String)
            StoredStudentID = Value
        End Set
    End Property

    Dim StoredClass As String
    Public Property ClassName() As String
        Get
            Return StoredClass
        End Get
        Set(ByVal Value As String)
            StoredClass = Value
        End Set
    End Property

End Class

Public Class ReportSchemaFeePaymentStatus
    Dim StoredStudentFirstName As String
    Public Property FirstName() As String
        Get
            Return StoredStudentFirstName
        End Get
        Set(ByVal Value As String)
            StoredStudentFirstName = Value
        End Set
    End Property

    Dim StoredStudentMiddleName As String
    Public Property MiddleNames() As String
        Get
            Return StoredStudentMiddleName
        End Get
        Set(ByVal Value As String)
            StoredStudentMiddleName = Value
        End Set
    End Property

    Dim StoredStudentLastName As String
    Public Property LastName() As String
        Get
            Return StoredStudentLastName
        End Get
        Set(ByVal Value As String)
            StoredStudentLastName = Value
        End Set
    End Property


    Dim StoredAmtPaid As Decimal
    Public Property AmountPaid() As Decimal
        Get
            Return StoredAmtPaid
        End Get
        Set(ByVal Value As Decimal)
            StoredAmtPaid = Value
        End Set
    End Property

    Dim StoredTotalBill As Decimal
    Public Property FeeDue() As Decimal
        Get
            Return StoredTotalBill
        End Get
        Set(ByVal Value As Decimal)
            StoredTotalBill = Value
        End Set
    End Property

    Dim StoredBursary As Decimal
    Public Property Bursary() As Decimal
        Get
            Return StoredBursary
        End Get
        Set(ByVal Value As Decimal)
            StoredBursary = Value
        End Set
    End Property

    Dim StoredBalance As Decimal
    Public Property Balance() As Decimal
        Get
            Return StoredBalance
        End Get
        Set(ByVal Value As Decimal)
            StoredBalance = Value
        End Set
    End Property

    Dim StoredStudentID As String
    Public Property studentid() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal Value As String)
            StoredStudentID = Value
        End Set
    End Property

    Dim StoredClass As String
    Public Property ClassName() As String
        Get
            Return StoredClass
        End Get
        Set(ByVal Value As String)
            StoredClass = Value
        End Set
    End Property

End Class

Public Class ReportSchemaPrintMonthlyBillPreview
    Dim StoredFeeName As String
    Dim StoredCurrency As String
    Dim StoredFeeAmt As Decimal
    Dim StoredAmtPaid As Decimal
    Dim StoredBalance As Decimal
    Dim StoredTotalPaid As Decimal

    Public Property TotalPaid() As Decimal
        Get
            Return StoredTotalPaid
        End Get
        Set(ByVal Value As Decimal)
            StoredTotalPaid = Value
        End Set
    End Property

    Public Property FeeName() As String
        Get
            Return StoredFeeName
        End Get
        Set(ByVal Value As String)
            StoredFeeName = Value
        End Set
    End Property

    Public Property Currency() As String
        Get
            Return StoredCurrency
        End Get
        Set(ByVal Value As String)
            StoredCurrency = Value
        End Set
    End Property


    Public Property FeeAmount() As Decimal
        Get
            Return StoredFeeAmt
        End Get
        Set(ByVal Value As Decimal)
            StoredFeeAmt = Value
        End Set
    End Property

    Public Property AmtPaid() As Decimal
        Get
            Return StoredAmtPaid
        End Get
        Set(ByVal value As Decimal)
            StoredAmtPaid = value
        End Set
    End Property

    Public Property Balance() As Decimal
        Get
            Return StoredBalance
        End Get
        Set(ByVal Value As Decimal)
            StoredBalance = Value
        End Set
    End Property

End Class


Public Class ReportSchemaPrintIncomeExpenditure
    Dim StoredTransDate As String
    Public Property TransDate() As Date
        Get
            Return StoredTransDate
        End Get
        Set(ByVal Value As Date)
            StoredTransDate = Value
        End Set
    End Property

    Dim StoredParticular As String
    Public Property Particulars() As String
        Get
            Return StoredParticular
        End Get
        Set(ByVal Value As String)
            StoredParticular = Value
        End Set
    End Property

    Dim StoredDebit As String
    Public Property Debit() As Decimal
        Get
            Return StoredDebit
        End Get
        Set(ByVal Value As Decimal)
            StoredDebit = Value
        End Set
    End Property

    Dim StoredCredit As String
    Public Property Credit() As Decimal
        Get
            Return StoredCredit
        End Get
        Set(ByVal Value As Decimal)
            StoredCredit = Value
        End Set
    End Property

End Class

Public Class ReportSchemaPrintExpenditure
    Dim StoredExpenditureDate As String
    Public Property Expenditure_Date() As String
        Get
            Return StoredExpenditureDate
        End Get
        Set(ByVal Value As String)
            StoredExpenditureDate = Value
        End Set
    End Property

    Dim StoredAmount As Decimal
    Public Property Amount() As Decimal
        Get
            Return StoredAmount
        End Get
        Set(ByVal Value As Decimal)
            StoredAmount = Value
        End Set
    End Property

    Dim StoredNarration As String
    Public Property Narration() As String
        Get
            Return StoredNarration
        End Get
        Set(ByVal Value As String)
            StoredNarration = Value
        End Set
    End Property

    Dim StoredVoucher As String

    Dim Storedpaymentmode As String
    Public Property paymentmode() As String
        Get
            Return Storedpaymentmode
        End Get
        Set(ByVal Value As String)
            Storedpaymentmode = Value
        End Set
    End Property

    Dim StoredChequeamt As Decimal
    Public Property Chequeamt() As Decimal
        Get
            Return StoredChequeamt
        End Get
        Set(ByVal Value As Decimal)
            StoredChequeamt = Value
        End Set
    End Property

    Dim StoredChequeno As String
    Public Property Chequeno() As String
        Get
            Return StoredChequeno
        End Get
        Set(ByVal Value As String)
            StoredChequeno = Value
        End Set
    End Property

End Class
