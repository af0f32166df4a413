''' <summary>
''' Converts between this program's flat field classes and the types of the WSRib, WSIban and
''' WebOffice service proxies. f_GETRIB carries search criteria outward: each of its two methods
''' builds a criteria object for one service, copying only fields that are not Nothing and parsing
''' the account type text into that service's enum. The other classes carry results inward: each
''' constructor that takes a proxy object hands it to a From... method. That method copies the
''' strings that are not Nothing and fills child arrays by building one child wrapper per source
''' element, so offices hold accounts, office codes hold notary periods and office info holds notary
''' info. A field whose source value is Nothing keeps whatever value it already had.
''' </summary>
Public Class f_GETRIB
    Public f_MANUFACTURER As String
    Public f_OFFICENAME As String
    Public f_CRPCEN As String
    Public f_accountType As String
    Public f_postalCode As String
    Public f_city As String
    Public f_address As String


    ''' <summary>
    ''' Declared As Object, so callers must cast the result to WSRib.RibCriteriaType. A criteria
    ''' field is only assigned when its matching field here is not Nothing, so the proxy's own
    ''' default stays in place otherwise.
    ''' </summary>
    Public Function ToRibCriteriaType() As Object
        Dim aRCT As New WSRib.RibCriteriaType
        If f_MANUFACTURER IsNot Nothing Then aRCT.manufacturer = f_MANUFACTURER
        If f_CRPCEN IsNot Nothing Then aRCT.crpcen = f_CRPCEN
        If f_OFFICENAME IsNot Nothing Then aRCT.officeName = f_OFFICENAME
        ' The Specified flag tells the proxy whether to send the enum value at all. It starts
        ' False so that a Nothing or empty f_accountType sends no account type, rather than the
        ' enum's default member.
        aRCT.accountTypeSpecified = False
        If f_accountType IsNot Nothing Then
            If f_accountType <> "" Then
                ' Enum.Parse matches f_accountType against the member names of
                ' WSRib.CDCAccountEnumType and is case-sensitive. An unknown name throws
                ' ArgumentException, and then no criteria object is returned.
                aRCT.accountType = CType([Enum].Parse(GetType(WSRib.CDCAccountEnumType), f_accountType), WSRib.CDCAccountEnumType)
                aRCT.accountTypeSpecified = True
            End If
        End If
        If f_postalCode IsNot Nothing Then aRCT.postalCode = f_postalCode
        If f_city IsNot Nothing Then aRCT.city = f_city
        If f_address IsNot Nothing Then aRCT.address = f_address

        Return aRCT
    End Function


    ''' <summary>
    ''' Does the same as ToRibCriteriaType, but for the WSIban service. The result must be cast to
    ''' WSIban.IbanCriteriaType.
    ''' </summary>
    Public Function ToIbanCriteriaType() As Object
        Dim aRCT As New WSIban.IbanCriteriaType
        If f_MANUFACTURER IsNot Nothing Then aRCT.manufacturer = f_MANUFACTURER
        If f_CRPCEN IsNot Nothing Then aRCT.crpcen = f_CRPCEN
        If f_OFFICENAME IsNot Nothing Then aRCT.officeName = f_OFFICENAME
        aRCT.accountTypeSpecified = False
        If f_accountType IsNot Nothing Then
            If f_accountType <> "" Then
                ' The text is parsed against WSIban.AccountEnumType, not the WSRib enum. An
                ' unknown name throws ArgumentException.
                aRCT.accountType = CType([Enum].Parse(GetType(WSIban.AccountEnumType), f_accountType), WSIban.AccountEnumType)
                aRCT.accountTypeSpecified = True
            End If
        End If
        If f_postalCode IsNot Nothing Then aRCT.postalCode = f_postalCode
        If f_city IsNot Nothing Then aRCT.city = f_city
        If f_address IsNot Nothing Then aRCT.address = f_address

        Return aRCT
    End Function
End Class

''' <summary>
''' Office record with the address spread over separate f_address_* fields and its accounts held as
''' f_CDCAccount wrappers. It can be filled from either the WSRib or the WSIban office type.
''' </summary>
Public Class f_OFFICE

    Public f_crpcen As String
    Public f_officeName As String
    Public f_address_corporateName As String
    Public f_address_line3 As String
    Public f_address_line4 As String
    Public f_address_line5 As String
    Public f_address_postalCode As String
    Public f_address_locality As String
    Public f_address_country As String

    ''' <summary>
    ''' Stays Nothing when the source office has no account array. An empty source array gives a
    ''' zero-length array, because ReDim with an upper bound of -1 creates no elements.
    ''' </summary>
    Public f_account() As f_CDCAccount

    ''' <summary>
    ''' Leaves every field Nothing so that a caller can fill the fields one by one.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal aOfficeType As WSRib.OfficeType)
        FromtAVOPERE(aOfficeType)
    End Sub

    Public Sub New(ByVal aOfficeType As WSIban.OfficeType)
        FromIbanOffice(aOfficeType)
    End Sub

    ''' <summary>
    ''' Copies a WSRib.OfficeType into the fields. When address is Nothing, all f_address_* fields
    ''' are left as they were.
    ''' </summary>
    Public Sub FromtAVOPERE(ByVal aOfficeType As WSRib.OfficeType)

        If aOfficeType.crpcen IsNot Nothing Then f_crpcen = aOfficeType.crpcen
        If aOfficeType.officeName IsNot Nothing Then f_officeName = aOfficeType.officeName

        If aOfficeType.address IsNot Nothing Then

            If aOfficeType.address.corporateName IsNot Nothing Then f_address_corporateName = aOfficeType.address.corporateName
            If aOfficeType.address.line3 IsNot Nothing Then f_address_line3 = aOfficeType.address.line3
            If aOfficeType.address.line4 IsNot Nothing Then f_address_line4 = aOfficeType.address.line4
            If aOfficeType.address.line5 IsNot Nothing Then f_address_line5 = aOfficeType.address.line5
            If aOfficeType.address.postalCode IsNot Nothing Then f_address_postalCode = aOfficeType.address.postalCode
            If aOfficeType.address.locality IsNot Nothing Then f_address_locality = aOfficeType.address.locality
            If aOfficeType.address.country IsNot Nothing Then f_address_country = aOfficeType.address.country

        End If

        If aOfficeType.account IsNot Nothing Then

            ' ReDim replaces any earlier account array, so calling this again swaps the accounts
            ' rather than adding to them. For example, a source with 3 accounts gives indexes 0 to
            ' 2.
            ReDim f_account(aOfficeType.account.Length - 1)
            For n As Integer = 0 To aOfficeType.account.Length - 1
                ' Each account goes through the WSRib constructor of f_CDCAccount, which leaves
                ' the bank code, counter code and IBAN fields Nothing.
                f_account(n) = New f_CDCAccount(aOfficeType.account(n))
            Next

        End If

    End Sub

    ''' <summary>
    ''' Mirrors FromtAVOPERE for a WSIban.OfficeType. The accounts are built through the WSIban
    ''' constructor, which also fills the bank code, counter code and IBAN fields.
    ''' </summary>
    Public Sub FromIbanOffice(ByVal aOfficeType As WSIban.OfficeType)

        If aOfficeType.crpcen IsNot Nothing Then f_crpcen = aOfficeType.crpcen
        If aOfficeType.officeName IsNot Nothing Then f_officeName = aOfficeType.officeName

        If aOfficeType.address IsNot Nothing Then

            If aOfficeType.address.corporateName IsNot Nothing Then f_address_corporateName = aOfficeType.address.corporateName
            If aOfficeType.address.line3 IsNot Nothing Then f_address_line3 = aOfficeType.address.line3
            If aOfficeType.address.line4 IsNot Nothing Then f_address_line4 = aOfficeType.address.line4
            If aOfficeType.address.line5 IsNot Nothing Then f_address_line5 = aOfficeType.address.line5
            If aOfficeType.address.postalCode IsNot Nothing Then f_address_postalCode = aOfficeType.address.postalCode
            If aOfficeType.address.locality IsNot Nothing Then f_address_locality = aOfficeType.address.locality
            If aOfficeType.address.country IsNot Nothing Then f_address_country = aOfficeType.address.country

        End If

        If aOfficeType.account IsNot Nothing Then

            ReDim f_account(aOfficeType.account.Length - 1)
            For n As Integer = 0 To aOfficeType.account.Length - 1
                f_account(n) = New f_CDCAccount(aOfficeType.account(n))
            Next

        End If

    End Sub

End Class

''' <summary>
''' One account of an office. Its f_accountType holds the enum member name as text.
''' </summary>
Public Class f_CDCAccount

    Public f_accountType As String
    Public f_accountLabel As String
    Public f_accountNumber As String
    Public f_accountCurrency As String
    Public f_ribKey As String

    'Extension comptabilité
    Public f_accountBankCode As String
    ''' <summary>
    ''' These extension fields are only filled by FromAccountType. A WSRib account leaves them
    ''' Nothing.
    ''' </summary>
    Public f_accountCounterCode As String
    Public f_accountIbanDecomposition As String
    Public f_accountIbanBic As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal aCDCAccountType As WSRib.CDCAccountType)
        FromCDCAccountType(aCDCAccountType)
    End Sub

    Public Sub New(ByVal aCDCAccountType As WSIban.AccountType)
        FromAccountType(aCDCAccountType)
    End Sub


    ''' <summary>
    ''' The account type is taken from an enum and is always assigned, using ToString, which gives
    ''' the member name. That is the same text that ToRibCriteriaType's Enum.Parse accepts.
    ''' </summary>
    Public Sub FromCDCAccountType(ByVal aCDCAccountType As WSRib.CDCAccountType)

        f_accountType = aCDCAccountType.accountType.ToString

        If aCDCAccountType.accountLabel IsNot Nothing Then f_accountLabel = aCDCAccountType.accountLabel
        If aCDCAccountType.accountNumber IsNot Nothing Then f_accountNumber = aCDCAccountType.accountNumber
        If aCDCAccountType.accountCurrency IsNot Nothing Then f_accountCurrency = aCDCAccountType.accountCurrency
        If aCDCAccountType.ribKey IsNot Nothing Then f_ribKey = aCDCAccountType.ribKey

    End Sub

    ''' <summary>
    ''' Copies a WSIban.AccountType. Its source field accountRibKey ends up in the same f_ribKey
    ''' that the WSRib path fills from ribKey.
    ''' </summary>
    Public Sub FromAccountType(ByVal aCDCAccountType As WSIban.AccountType)

        f_accountType = aCDCAccountType.accountType.ToString

        If aCDCAccountType.accountLabel IsNot Nothing Then f_accountLabel = aCDCAccountType.accountLabel
        If aCDCAccountType.accountNumber IsNot Nothing Then f_accountNumber = aCDCAccountType.accountNumber
        If aCDCAccountType.accountCurrency IsNot Nothing Then f_accountCurrency = aCDCAccountType.accountCurrency
        If aCDCAccountType.accountRibKey IsNot Nothing Then f_ribKey = aCDCAccountType.accountRibKey
        If aCDCAccountType.accountBankCode IsNot Nothing Then f_accountBankCode = aCDCAccountType.accountBankCode
        If aCDCAccountType.accountCounterCode IsNot Nothing Then f_accountCounterCode = aCDCAccountType.accountCounterCode
        If aCDCAccountType.accountIbanDecomposition IsNot Nothing Then f_accountIbanDecomposition = aCDCAccountType.accountIbanDecomposition
        If aCDCAccountType.accountIbanBic IsNot Nothing Then f_accountIbanBic = aCDCAccountType.accountIbanBic

    End Sub

End Class

''' <summary>
''' Plain container of an office code and two dates, kept as strings. It has no conversion logic.
''' </summary>
Public Class f_DemOfficeCode
    Public f_codeCrpcen As String
    Public f_dateDebut As String
    Public f_dateFin As String
End Class

''' <summary>
''' Code record for an office, filled from WebOffice.CodesOffice, with its notary periods held as
''' f_notairecsn wrappers.
''' </summary>
Public Class f_CodesOffice
    Public f_crpcen As String
    Public f_codecsn As String
    Public f_codeStonLorrozaActuel As String
    Public f_codeStonLorrozaDebut As String
    Public f_codeStonLorrozaFin As String
    Public f_notairescsn() As f_notairecsn

    Public Sub New()

    End Sub

    Public Sub New(ByVal aCodesOffice As WebOffice.CodesOffice)
        FromCodesOffice(aCodesOffice)
    End Sub

    Public Sub FromCodesOffice(ByVal aCodesOffice As WebOffice.CodesOffice)

        If aCodesOffice.codeOfficeCrpcen IsNot Nothing Then f_crpcen = aCodesOffice.codeOfficeCrpcen
        ' The source field codeOfficeLorroza is stored in f_codecsn, so the names on the two sides
        ' do not match.
        If aCodesOffice.codeOfficeLorroza IsNot Nothing Then f_codecsn = aCodesOffice.codeOfficeLorroza
        If aCodesOffice.codeStonLorrozaActuel IsNot Nothing Then f_codeStonLorrozaActuel = aCodesOffice.codeStonLorrozaActuel
        If aCodesOffice.codeStonLorrozaDebut IsNot Nothing Then f_codeStonLorrozaDebut = aCodesOffice.codeStonLorrozaDebut
        If aCodesOffice.codeStonLorrozaFin IsNot Nothing Then f_codeStonLorrozaFin = aCodesOffice.codeStonLorrozaFin

        If aCodesOffice.notairesCodeLorroza IsNot Nothing Then

            ' The notary array is rebuilt only when the source has one. An empty source array
            ' gives a zero-length array, and a Nothing source array leaves any earlier array in
            ' place.
            ReDim f_notairescsn(aCodesOffice.notairesCodeLorroza.Length - 1)
            For n As Integer = 0 To aCodesOffice.notairesCodeLorroza.Length - 1
                f_notairescsn(n) = New f_notairecsn(aCodesOffice.notairesCodeLorroza(n))
            Next

        End If

    End Sub

End Class

Public Class f_notairecsn
    Public f_codeLorroza As String
    Public f_nom As String
    Public f_prenom As String
    Public f_dateDebutPresence As String
    Public f_dateFinPresence As String

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The constructor calls FromCodesOffice even though that method takes a
    ''' WebOffice.PeriodeNotaire.
    ''' </summary>
    Public Sub New(ByVal aPeriodeNotaire As WebOffice.PeriodeNotaire)
        FromCodesOffice(aPeriodeNotaire)
    End Sub

    Public Sub FromCodesOffice(ByVal aPeriodeNotaire As WebOffice.PeriodeNotaire)

        If aPeriodeNotaire.codeLorroza IsNot Nothing Then f_codeLorroza = aPeriodeNotaire.codeLorroza
        If aPeriodeNotaire.nom IsNot Nothing Then f_nom = aPeriodeNotaire.nom
        If aPeriodeNotaire.prenom IsNot Nothing Then f_prenom = aPeriodeNotaire.prenom
        ' The two presence dates are converted with CStr and have no Nothing check, unlike the
        ' string fields above. Their text comes from Visual Basic's conversion rules for the
        ' source's type.
        f_dateDebutPresence = CStr(aPeriodeNotaire.dateDebutPresence)
        f_dateFinPresence = CStr(aPeriodeNotaire.dateFinPresence)
    End Sub

End Class
Public Class f_DemOfficeInfo
    Public f_Office As String

End Class


''' <summary>
''' Contact details of an office, filled from WebOffice.OfficeInfo, with its notaries held as
''' f_NotaireInfo wrappers.
''' </summary>
Public Class f_OfficeInfo
    Public f_codeCrpcen As String
    Public f_nom As String
    Public f_adresseLigne1 As String
    Public f_adresseLigne2 As String
    Public f_adresseLigne3 As String
    Public f_adresseLigne4 As String
    Public f_adresseLigne5 As String
    Public f_codePostal As String
    Public f_ville As String
    Public f_telephone As String
    Public f_telecopie As String
    Public f_courriel As String
    Public f_notaires As f_NotaireInfo()

    Public Sub New()
        ' Calls the base constructor explicitly, which is the same as what an empty constructor
        ' does by default.
        MyBase.New()
    End Sub

    Public Sub New(ByVal aOfficeInfo As WebOffice.OfficeInfo)
        FromOfficeInfo(aOfficeInfo)
    End Sub

    Public Sub FromOfficeInfo(ByVal aOfficeInfo As WebOffice.OfficeInfo)
        If aOfficeInfo.codeCrpcen IsNot Nothing Then f_codeCrpcen = aOfficeInfo.codeCrpcen
        If aOfficeInfo.nom IsNot Nothing Then f_nom = aOfficeInfo.nom
        If aOfficeInfo.adresseLigne1 IsNot Nothing Then f_adresseLigne1 = aOfficeInfo.adresseLigne1
        If aOfficeInfo.adresseLigne2 IsNot Nothing Then f_adresseLigne2 = aOfficeInfo.adresseLigne2
        If aOfficeInfo.adresseLigne3 IsNot Nothing Then f_adresseLigne3 = aOfficeInfo.adresseLigne3
        If aOfficeInfo.adresseLigne4 IsNot Nothing Then f_adresseLigne4 = aOfficeInfo.adresseLigne4
        If aOfficeInfo.adresseLigne5 IsNot Nothing Then f_adresseLigne5 = aOfficeInfo.adresseLigne5
        If aOfficeInfo.codePostal IsNot Nothing Then f_codePostal = aOfficeInfo.codePostal
        If aOfficeInfo.ville IsNot Nothing Then f_ville = aOfficeInfo.ville
        If aOfficeInfo.telephone IsNot Nothing Then f_telephone = aOfficeInfo.telephone
        If aOfficeInfo.telecopie IsNot Nothing Then f_telecopie = aOfficeInfo.telecopie
        If aOfficeInfo.courriel IsNot Nothing Then f_courriel = aOfficeInfo.courriel


        ' Builds one f_NotaireInfo per source notary, in the source order. A Nothing source array
        ' leaves f_notaires unchanged.
        If aOfficeInfo.notaires IsNot Nothing Then

            ReDim f_notaires(aOfficeInfo.notaires.Length - 1)
            For n As Integer = 0 To aOfficeInfo.notaires.Length - 1
                f_notaires(n) = New f_NotaireInfo(aOfficeInfo.notaires(n))
            Next

        End If

    End Sub
End Class

''' <summary>
''' Name and contact fields of one notary. FromNotaireInfoMinimale copies only the values that are
''' not Nothing.
''' </summary>
Public Class f_NotaireInfo
    Public f_nom As String
    Public f_prenom As String
    Public f_telephone As String
    Public f_courriel As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal aNotaireInfoMinimale As WebOffice.NotaireInfoMinimale)
        FromNotaireInfoMinimale(aNotaireInfoMinimale)
    End Sub

    Public Sub FromNotaireInfoMinimale(ByVal aNotaireInfoMinimale As WebOffice.NotaireInfoMinimale)
        If aNotaireInfoMinimale.nom IsNot Nothing Then f_nom = aNotaireInfoMinimale.nom
        If aNotaireInfoMinimale.prenom IsNot Nothing Then f_prenom = aNotaireInfoMinimale.prenom
        If aNotaireInfoMinimale.telephone IsNot Nothing Then f_telephone = aNotaireInfoMinimale.telephone
        If aNotaireInfoMinimale.courriel IsNot Nothing Then f_courriel = aNotaireInfoMinimale.courriel

    End Sub

End Class
