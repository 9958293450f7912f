''' <summary>
''' Reports the installed Word or Excel version as a Double, starting the application through COM
''' automation only when isInstalled confirms it is installed, and returns 0.0 otherwise.
''' </summary>
Module modVersionCheck

    Public Function Word_Version()

        Dim blnWordInstalled As Boolean = False
        Dim dbl_Version As Double = 0.0

        '===============================================================================
        ' Get MS Word version
        '===============================================================================
        blnWordInstalled = isInstalled(MSApplications.WORD)
        If blnWordInstalled = True Then
            Dim objWord = CreateObject("Word.Application") ' Create instance of Word
            ' Version is read as text and parsed with the invariant culture, so a value such as
            ' "16.0" gives 16.0 even where the local decimal separator is a comma.
            dbl_Version = Double.Parse(CStr(objWord.Version), System.Globalization.CultureInfo.InvariantCulture) ' Get version 
        End If
        ' 0.0 is returned when Word is not installed, so callers can treat zero as absent.
        Return dbl_Version

    End Function

    Public Function Excel_Version()

        Dim blnExcelInstalled As Boolean = False
        Dim dbl_Version As Double = 0.0

        '===============================================================================
        ' Get MS Excel version
        '===============================================================================
        blnExcelInstalled = isInstalled(MSApplications.EXCEL)

        If blnExcelInstalled = True Then
            Dim objExcel = CreateObject("Excel.Application") ' Create instance of Excel
            dbl_Version = Double.Parse(CStr(objExcel.Version), System.Globalization.CultureInfo.InvariantCulture) ' Get version 
        End If
        Return dbl_Version

    End Function

End Module
