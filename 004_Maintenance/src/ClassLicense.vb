Public Class ClassLicense
    Private Const ProductCodeFileName As String = "log2356.txt"
    Private Const DateFileName As String = "log77298.txt"
    Private Const ProductCodeFileLocation As String = "C:\Windows\System32\msspckr50311\887663\"
    Public cnn As ADODB.Connection
    Public Record As ADODB.Recordset
    Public PCode1, PCode2, PCode3, PCode4 As String
    Public LCode1, LCode2, LCode3, LCode4 As String
    Public RCode1, RCode2, RCode3, RCode4 As String
    Public LicenseValid As Boolean
    Public TrialPeriod As Boolean

    ''' <summary>
    ''' Provide a way to open file using OLEDB
    ''' using a table name given
    ''' </summary>
    ''' <param name="TableName">TableName to open</param>
    Public Sub OpenFile(ByVal TableName As String)
        cnn = New ADODB.Connection
        Record = New ADODB.Recordset
        cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                 System.AppDomain.CurrentDomain.BaseDirectory() & _
                 "\SystemSettings.mdb;Persist Security Info=False"

        cnn.Open()
        Record.Open(TableName, cnn, ADODB.CursorTypeEnum.adOpenStatic, _
                    ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Provide a way to get the GUID code from the file
    ''' </summary>
    ''' <returns>Return a string of GUID code</returns>
    Public Function GetGuidCode() As String
        Dim strGuid As String
        strGuid = My.Computer.FileSystem.ReadAllText(ProductCodeFileLocation & ProductCodeFileName)
        Return strGuid
    End Function

    ''' <summary>
    ''' Provide a way to generate product code
    ''' using the information given
    ''' </summary>
    ''' <param name="PCString">The string used to produce product code</param>
    Public Sub GenerateProductCode(ByVal PCString As String)
        Dim strPCode1 As String = ""
        Dim strPCode2 As String = ""
        Dim strPCode3 As String = ""
        Dim strPCode4 As String = ""
        Dim j As Integer
        Dim Code1(16), Code2(16), PCode(16) As String
        Dim StrTemp As String = PCString
        Dim temp, temp2, tempPCode As String

        If Len(PCString) <> 32 Then
            Exit Sub
        End If

        For j = 0 To 15
            Code1(j) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next

        For j = 0 To 15
            Code2(j) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next

        For j = 0 To 15
            temp = Code1(j)
            Select Case temp
                Case "a"
                    Code1(j) = "10"
                Case "b"
                    Code1(j) = "11"
                Case "c"
                    Code1(j) = "12"
                Case "d"
                    Code1(j) = "13"
                Case "e"
                    Code1(j) = "14"
                Case "f"
                    Code1(j) = "15"
            End Select

            temp2 = Code2(j)
            Select Case temp2
                Case "a"
                    Code2(j) = "10"
                Case "b"
                    Code2(j) = "11"
                Case "c"
                    Code2(j) = "12"
                Case "d"
                    Code2(j) = "13"
                Case "e"
                    Code2(j) = "14"
                Case "f"
                    Code2(j) = "15"
            End Select

            If (Val(Code2(j)) > 0) Then
                Code2(j) = CStr(Val(Code2(j)) + 5)
            End If
            If (Val(Code1(j)) = 0) Then
                Code1(j) = "1"
            End If

            PCode(j) = CStr(Val(Code1(j)) + Val(Code2(j)))
            tempPCode = PCode(j)

            Select Case tempPCode
                Case "10"
                    PCode(j) = "A"
                Case "11"
                    PCode(j) = "B"
                Case "12"
                    PCode(j) = "C"
                Case "13"
                    PCode(j) = "D"
                Case "14"
                    PCode(j) = "E"
                Case "15"
                    PCode(j) = "F"
                Case "16"
                    PCode(j) = "G"
                Case "17"
                    PCode(j) = "H"
                Case "18"
                    PCode(j) = "I"
                Case "19"
                    PCode(j) = "J"
                Case "20"
                    PCode(j) = "K"
                Case "21"
                    PCode(j) = "L"
                Case "22"
                    PCode(j) = "M"
                Case "23"
                    PCode(j) = "N"
                Case "24"
                    PCode(j) = "O"
                Case "25"
                    PCode(j) = "P"
                Case "26"
                    PCode(j) = "Q"
                Case "27"
                    PCode(j) = "R"
                Case "28"
                    PCode(j) = "S"
                Case "29"
                    PCode(j) = "T"
                Case "30"
                    PCode(j) = "U"
                Case "31"
                    PCode(j) = "V"
                Case "32"
                    PCode(j) = "W"
                Case "33"
                    PCode(j) = "X"
                Case "34"
                    PCode(j) = "Y"
                Case "35"
                    PCode(j) = "Z"
            End Select
        Next

        For j = 0 To 3
            strPCode1 &= PCode(j)
        Next
        For j = 4 To 7
            strPCode2 &= PCode(j)
        Next
        For j = 8 To 11
            strPCode3 &= PCode(j)
        Next
        For j = 12 To 15
            strPCode4 &= PCode(j)
        Next

        PCode1 = strPCode1
        PCode2 = strPCode2
        PCode3 = strPCode3
        PCode4 = strPCode4
    End Sub

    ''' <summary>
    ''' Provide a way to check the license and get the license code
    ''' </summary>
    Public Sub CheckLicense()
        ' Clear the license codes before reading them from the database.
        LCode1 = ""
        LCode2 = ""
        LCode3 = ""
        LCode4 = ""

        ' Open the connection and get the license code field from the Record.
        OpenFile("LicenseCode")
        LCode1 = CStr(Record.Fields("Code1").Value)
        LCode2 = CStr(Record.Fields("Code2").Value)
        LCode3 = CStr(Record.Fields("Code3").Value)
        LCode4 = CStr(Record.Fields("Code4").Value)
        cnn.Close()

        ' Read the product code from the file.
        ' Must be the same product code that was generated. Compare the code later.
        Dim GuidCode As String = My.Computer.FileSystem.ReadAllText(ProductCodeFileLocation & ProductCodeFileName)

        ' Generate the product code and decrypt the license code.
        GenerateProductCode(GuidCode)
        DecryptCode(LCode1, LCode2, LCode3, LCode4)

        ' Compare the product code with the decrypted code.
        If RCode1 = PCode1 And RCode2 = PCode2 And RCode3 = PCode3 And RCode4 = PCode4 Then
            LicenseValid = True
        Else
            LicenseValid = False
        End If
    End Sub

    ''' <summary>
    ''' Allow to use main menu items
    ''' </summary>
    Public Sub AllowToUse()
        frmInstallationForm.LoginToolStripMenuItem.Enabled = True
        frmInstallationForm.toolsLogin.Enabled = True
        frmInstallationForm.FileLocationToolStripMenuItem.Enabled = True
        frmInstallationForm.PrinterSetupToolStripMenuItem.Enabled = True
        frmInstallationForm.HelpTopicsToolStripMenuItem.Enabled = True
    End Sub

    ''' <summary>
    ''' Do not allow to use main menu items
    ''' </summary>
    Public Sub DoNotAllowToUse()
        frmInstallationForm.LoginToolStripMenuItem.Enabled = False
        frmInstallationForm.toolsLogin.Enabled = False
        frmInstallationForm.FileLocationToolStripMenuItem.Enabled = False
        frmInstallationForm.PrinterSetupToolStripMenuItem.Enabled = False
        frmInstallationForm.HelpTopicsToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Check the validation of the license used by the user
    ''' </summary>
    Public Sub CheckValidation()
        ' First, check if the application is installed on the computer before or not.
        If My.Computer.FileSystem.FileExists(ProductCodeFileLocation & ProductCodeFileName) Then
            ' If installed before, just check the license and get the result.
            CheckLicense()

            ' If the license is valid, allow the menu items to be used, otherwise check the trial days.
            If LicenseValid = True Then
                AllowToUse()
            ElseIf LicenseValid = False Then
                CheckTrialPeriod()

                ' If use for trial for lass than 30 days or use for trial until 30 days inclusive, allow the user to use, otherwise
                ' do not allow the user to use the menu items and prompt to frmLicense form.
                If TrialPeriod = True Then
                    AllowToUse()
                Else
                    DoNotAllowToUse()
                    frmLicense.Show()
                End If
            End If
        Else
            ' If it is not installed before, first, create the directory for product information.
            My.Computer.FileSystem.CreateDirectory(ProductCodeFileLocation)
            ' Second, write the unique product code for future use
            My.Computer.FileSystem.WriteAllText(ProductCodeFileLocation & ProductCodeFileName, System.Guid.NewGuid().ToString("N"), False)
            ' Lastly, set the today's date into the date file. This will be used to check for trial,
            ' Today is the trial start's date.
            My.Computer.FileSystem.WriteAllText(ProductCodeFileLocation & DateFileName, CStr(Date.Today), False)

            ' Allow to enable the menu items.
            AllowToUse()
        End If
    End Sub

    ''' <summary>
    ''' Check whether the number of trial days used exceeded for the first 30 days or not
    ''' </summary>
    Public Sub CheckTrialPeriod()
        Dim TotalTrialDays As Integer

        ' Get the date when start trial.
        Dim TrialOldDate As Date = CDate(My.Computer.FileSystem.ReadAllText(ProductCodeFileLocation & DateFileName))

        ' Check the number between the trial date and today date.
        TotalTrialDays = CInt(DateDiff(DateInterval.Day, TrialOldDate, Today()))

        ' If the number is less than 30 and positive, than today is still within the 30 days.
        ' A negative number means the date has been changed, so the trial is not valid.
        ' Else if the number is more than 30 days, than it has exceeded the trial version.
        If (TotalTrialDays > -1) And (TotalTrialDays < 30) Then
            TrialPeriod = True
        Else
            ' If it only exceeded the first 30 days, the variable will return False.
            TrialPeriod = False
        End If
    End Sub

    ''' <summary>
    ''' Decrypt the field given and store them into respective field
    ''' </summary>
    ''' <param name="field1">The encrypted code of license field 1</param>
    ''' <param name="field2">The encrypted code of license field 2</param>
    ''' <param name="field3">The encrypted code of license field 3</param>
    ''' <param name="field4">The encrypted code of license field 4</param>
    Public Sub DecryptCode(ByVal field1 As String, ByVal field2 As String, _
                           ByVal field3 As String, ByVal field4 As String)
        If Len(field1) <> 4 Or Len(field2) <> 4 Or _
           Len(field3) <> 4 Or Len(field4) <> 4 Then
            Exit Sub
        End If

        Dim temp, StrTemp As String
        Dim CodeArr(4, 4), ClcArr(4, 4), StaticArr(,) As String
        Dim i, j, k, intPCodeArr As Integer
        Dim tempCode1, tempCode2, tempCode3 As String

        StrTemp = field1
        For i = 0 To 3
            CodeArr(0, i) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next

        StrTemp = field2
        For i = 0 To 3
            CodeArr(1, i) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next
        StrTemp = field3
        For i = 0 To 3
            CodeArr(2, i) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next

        StrTemp = field4
        For i = 0 To 3
            CodeArr(3, i) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next

        For i = 0 To 3
            For j = 0 To 3
                temp = CodeArr(i, j)

                Select Case temp
                    Case "A"
                        CodeArr(i, j) = "10"
                    Case "B"
                        CodeArr(i, j) = "11"
                    Case "C"
                        CodeArr(i, j) = "12"
                    Case "D"
                        CodeArr(i, j) = "13"
                    Case "E"
                        CodeArr(i, j) = "14"
                    Case "F"
                        CodeArr(i, j) = "15"
                    Case "G"
                        CodeArr(i, j) = "16"
                    Case "H"
                        CodeArr(i, j) = "17"
                    Case "I"
                        CodeArr(i, j) = "18"
                    Case "J"
                        CodeArr(i, j) = "19"
                    Case "K"
                        CodeArr(i, j) = "20"
                    Case "L"
                        CodeArr(i, j) = "21"
                    Case "M"
                        CodeArr(i, j) = "22"
                    Case "N"
                        CodeArr(i, j) = "23"
                    Case "O"
                        CodeArr(i, j) = "24"
                    Case "P"
                        CodeArr(i, j) = "25"
                    Case "Q"
                        CodeArr(i, j) = "26"
                    Case "R"
                        CodeArr(i, j) = "27"
                    Case "S"
                        CodeArr(i, j) = "28"
                    Case "T"
                        CodeArr(i, j) = "29"
                    Case "U"
                        CodeArr(i, j) = "30"
                    Case "V"
                        CodeArr(i, j) = "31"
                    Case "W"
                        CodeArr(i, j) = "32"
                    Case "X"
                        CodeArr(i, j) = "33"
                    Case "Y"
                        CodeArr(i, j) = "34"
                    Case "Z"
                        CodeArr(i, j) = "35"
                End Select
            Next
        Next

        ReDim StaticArr(4, 4)

        'Create Static Array and allocate temporarily secondary value
        tempCode1 = "ELTABEXCOMPANY"
        For i = 0 To 3
            For j = 0 To 3
                StaticArr(i, j) = Microsoft.VisualBasic.Left(tempCode1, 1)
                tempCode1 = Microsoft.VisualBasic.Mid(tempCode1, 2)

                ' Change the temp value inside Static array with respective number
                tempCode2 = StaticArr(i, j)
                Select Case tempCode2
                    Case "A"
                        StaticArr(i, j) = CStr(10)
                    Case "B"
                        StaticArr(i, j) = CStr(11)
                    Case "C"
                        StaticArr(i, j) = CStr(12)
                    Case "D"
                        StaticArr(i, j) = CStr(13)
                    Case "E"
                        StaticArr(i, j) = CStr(14)
                    Case "F"
                        StaticArr(i, j) = CStr(15)
                    Case "G"
                        StaticArr(i, j) = CStr(16)
                    Case "H"
                        StaticArr(i, j) = CStr(17)
                    Case "I"
                        StaticArr(i, j) = CStr(18)
                    Case "J"
                        StaticArr(i, j) = CStr(19)
                    Case "K"
                        StaticArr(i, j) = CStr(20)
                    Case "L"
                        StaticArr(i, j) = CStr(21)
                    Case "M"
                        StaticArr(i, j) = CStr(22)
                    Case "N"
                        StaticArr(i, j) = CStr(23)
                    Case "O"
                        StaticArr(i, j) = CStr(24)
                    Case "P"
                        StaticArr(i, j) = CStr(25)
                    Case "Q"
                        StaticArr(i, j) = CStr(26)
                    Case "R"
                        StaticArr(i, j) = CStr(27)
                    Case "S"
                        StaticArr(i, j) = CStr(28)
                    Case "T"
                        StaticArr(i, j) = CStr(29)
                    Case "U"
                        StaticArr(i, j) = CStr(30)
                    Case "V"
                        StaticArr(i, j) = CStr(31)
                    Case "W"
                        StaticArr(i, j) = CStr(32)
                    Case "X"
                        StaticArr(i, j) = CStr(33)
                    Case "Y"
                        StaticArr(i, j) = CStr(34)
                    Case "Z"
                        StaticArr(i, j) = CStr(35)
                End Select
            Next
        Next

        ' Get the difference between the "withdrawn" array variable and the code array (static array)
        For i = 0 To 3
            For j = 0 To 3
                ClcArr(i, j) = CStr(Val(CodeArr(i, j)) - Val(StaticArr(i, j)))

                intPCodeArr = CInt(Val(ClcArr(i, j)))
                If intPCodeArr < 1 Then
                    intPCodeArr += 35
                    ClcArr(i, j) = CStr(intPCodeArr)
                End If
            Next
        Next

        ' Reinitialize the withdrawn variable back to normal of the Security code
        For i = 0 To 3
            For j = 0 To 3
                tempCode3 = ClcArr(i, j)

                Select Case tempCode3
                    Case "10"
                        ClcArr(i, j) = "A"
                    Case "11"
                        ClcArr(i, j) = "B"
                    Case "12"
                        ClcArr(i, j) = "C"
                    Case "13"
                        ClcArr(i, j) = "D"
                    Case "14"
                        ClcArr(i, j) = "E"
                    Case "15"
                        ClcArr(i, j) = "F"
                    Case "16"
                        ClcArr(i, j) = "G"
                    Case "17"
                        ClcArr(i, j) = "H"
                    Case "18"
                        ClcArr(i, j) = "I"
                    Case "19"
                        ClcArr(i, j) = "J"
                    Case "20"
                        ClcArr(i, j) = "K"
                    Case "21"
                        ClcArr(i, j) = "L"
                    Case "22"
                        ClcArr(i, j) = "M"
                    Case "23"
                        ClcArr(i, j) = "N"
                    Case "24"
                        ClcArr(i, j) = "O"
                    Case "25"
                        ClcArr(i, j) = "P"
                    Case "26"
                        ClcArr(i, j) = "Q"
                    Case "27"
                        ClcArr(i, j) = "R"
                    Case "28"
                        ClcArr(i, j) = "S"
                    Case "29"
                        ClcArr(i, j) = "T"
                    Case "30"
                        ClcArr(i, j) = "U"
                    Case "31"
                        ClcArr(i, j) = "V"
                    Case "32"
                        ClcArr(i, j) = "W"
                    Case "33"
                        ClcArr(i, j) = "X"
                    Case "34"
                        ClcArr(i, j) = "Y"
                    Case "35"
                        ClcArr(i, j) = "Z"
                End Select
            Next
        Next

        ' Switch back the string order to the original position before being suffled.
        CodeArr(0, 0) = ClcArr(3, 3)
        CodeArr(0, 1) = ClcArr(3, 2)
        CodeArr(0, 2) = ClcArr(3, 1)
        CodeArr(0, 3) = ClcArr(3, 0)

        CodeArr(1, 0) = ClcArr(2, 3)
        CodeArr(1, 1) = ClcArr(1, 2)
        CodeArr(1, 2) = ClcArr(1, 1)
        CodeArr(1, 3) = ClcArr(2, 0)

        CodeArr(2, 0) = ClcArr(1, 3)
        CodeArr(2, 1) = ClcArr(2, 2)
        CodeArr(2, 2) = ClcArr(2, 1)
        CodeArr(2, 3) = ClcArr(1, 0)

        CodeArr(3, 0) = ClcArr(0, 3)
        CodeArr(3, 1) = ClcArr(0, 2)
        CodeArr(3, 2) = ClcArr(0, 1)
        CodeArr(3, 3) = ClcArr(0, 0)

        ' All the license fields are initialize again before being stored
        ' The value inside this field will be compared to the product code
        RCode1 = ""
        RCode2 = ""
        RCode3 = ""
        RCode4 = ""

        For i = 0 To 3
            RCode1 &= CodeArr(0, i)
        Next

        For i = 0 To 3
            RCode2 &= CodeArr(1, i)
        Next

        For i = 0 To 3
            RCode3 &= CodeArr(2, i)
        Next

        For i = 0 To 3
            RCode4 &= CodeArr(3, i)
        Next
    End Sub

    ''' <summary>
    ''' Encrypt the field given and store them into respective field
    ''' </summary>
    ''' <param name="field1">The code of license field 1 that will be encrypted</param>
    ''' <param name="field2">The code of license field 2 that will be encrypted</param>
    ''' <param name="field3">The code of license field 3 that will be encrypted</param>
    ''' <param name="field4">The code of license field 4 that will be encrypted</param>
    Public Sub EncryptCode(ByVal field1 As String, ByVal field2 As String, _
                           ByVal field3 As String, ByVal field4 As String)
        Dim temp, StrTemp As String
        Dim CodeArr(4, 4), ClcArr(4, 4), StaticArr(,) As String
        Dim i, j, k, intPCodeArr As Integer
        Dim tempCode1, tempCode2, tempCode3 As String

        ' Set the Code Array (the user's code) 2D array by replacing the alphabet with the assigned number
        StrTemp = field1
        For i = 0 To 3
            CodeArr(0, i) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next
        StrTemp = field2
        For i = 0 To 3
            CodeArr(1, i) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next
        StrTemp = field3
        For i = 0 To 3
            CodeArr(2, i) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next
        StrTemp = field4
        For i = 0 To 3
            CodeArr(3, i) = Microsoft.VisualBasic.Left(StrTemp, 1)
            StrTemp = Microsoft.VisualBasic.Right(StrTemp, Len(StrTemp) - 1)
        Next

        ' Shuffle the Code Array into Clc (the reserved code simulation to dictionary) Array given below.
        ' Clc array will be re-allocated into the Code later
        ClcArr(0, 0) = CodeArr(3, 3)
        ClcArr(0, 1) = CodeArr(3, 2)
        ClcArr(0, 2) = CodeArr(3, 1)
        ClcArr(0, 3) = CodeArr(3, 0)
        ClcArr(1, 0) = CodeArr(2, 3)
        ClcArr(1, 1) = CodeArr(1, 2)
        ClcArr(1, 2) = CodeArr(1, 1)
        ClcArr(1, 3) = CodeArr(2, 0)
        ClcArr(2, 0) = CodeArr(1, 3)
        ClcArr(2, 1) = CodeArr(2, 2)
        ClcArr(2, 2) = CodeArr(2, 1)
        ClcArr(2, 3) = CodeArr(1, 0)
        ClcArr(3, 0) = CodeArr(0, 3)
        ClcArr(3, 1) = CodeArr(0, 2)
        ClcArr(3, 2) = CodeArr(0, 1)
        ClcArr(3, 3) = CodeArr(0, 0)

        ReDim StaticArr(4, 4)

        'Create Static Array and allocate temporarily secondary value
        tempCode1 = "ELTABEXCOMPANY"
        For i = 0 To 3
            For j = 0 To 3
                StaticArr(i, j) = Microsoft.VisualBasic.Left(tempCode1, 1)
                tempCode1 = Microsoft.VisualBasic.Mid(tempCode1, 2)

                ' Change the temp value inside Static array with respective number
                tempCode2 = StaticArr(i, j)
                Select Case tempCode2
                    Case "A"
                        StaticArr(i, j) = CStr(10)
                    Case "B"
                        StaticArr(i, j) = CStr(11)
                    Case "C"
                        StaticArr(i, j) = CStr(12)
                    Case "D"
                        StaticArr(i, j) = CStr(13)
                    Case "E"
                        StaticArr(i, j) = CStr(14)
                    Case "F"
                        StaticArr(i, j) = CStr(15)
                    Case "G"
                        StaticArr(i, j) = CStr(16)
                    Case "H"
                        StaticArr(i, j) = CStr(17)
                    Case "I"
                        StaticArr(i, j) = CStr(18)
                    Case "J"
                        StaticArr(i, j) = CStr(19)
                    Case "K"
                        StaticArr(i, j) = CStr(20)
                    Case "L"
                        StaticArr(i, j) = CStr(21)
                    Case "M"
                        StaticArr(i, j) = CStr(22)
                    Case "N"
                        StaticArr(i, j) = CStr(23)
                    Case "O"
                        StaticArr(i, j) = CStr(24)
                    Case "P"
                        StaticArr(i, j) = CStr(25)
                    Case "Q"
                        StaticArr(i, j) = CStr(26)
                    Case "R"
                        StaticArr(i, j) = CStr(27)
                    Case "S"
                        StaticArr(i, j) = CStr(28)
                    Case "T"
                        StaticArr(i, j) = CStr(29)
                    Case "U"
                        StaticArr(i, j) = CStr(30)
                    Case "V"
                        StaticArr(i, j) = CStr(31)
                    Case "W"
                        StaticArr(i, j) = CStr(32)
                    Case "X"
                        StaticArr(i, j) = CStr(33)
                    Case "Y"
                        StaticArr(i, j) = CStr(34)
                    Case "Z"
                        StaticArr(i, j) = CStr(35)
                End Select
            Next
        Next

        ' Fuse the data in ClcArr with the company dictionary to produce license code
        ' Change the alphabet to the respective number and back again
        For i = 0 To 3
            For j = 0 To 3
                tempCode3 = ClcArr(i, j)

                Select Case tempCode3
                    Case "A"
                        ClcArr(i, j) = CStr(10)
                    Case "B"
                        ClcArr(i, j) = CStr(11)
                    Case "C"
                        ClcArr(i, j) = CStr(12)
                    Case "D"
                        ClcArr(i, j) = CStr(13)
                    Case "E"
                        ClcArr(i, j) = CStr(14)
                    Case "F"
                        ClcArr(i, j) = CStr(15)
                    Case "G"
                        ClcArr(i, j) = CStr(16)
                    Case "H"
                        ClcArr(i, j) = CStr(17)
                    Case "I"
                        ClcArr(i, j) = CStr(18)
                    Case "J"
                        ClcArr(i, j) = CStr(19)
                    Case "K"
                        ClcArr(i, j) = CStr(20)
                    Case "L"
                        ClcArr(i, j) = CStr(21)
                    Case "M"
                        ClcArr(i, j) = CStr(22)
                    Case "N"
                        ClcArr(i, j) = CStr(23)
                    Case "O"
                        ClcArr(i, j) = CStr(24)
                    Case "P"
                        ClcArr(i, j) = CStr(25)
                    Case "Q"
                        ClcArr(i, j) = CStr(26)
                    Case "R"
                        ClcArr(i, j) = CStr(27)
                    Case "S"
                        ClcArr(i, j) = CStr(28)
                    Case "T"
                        ClcArr(i, j) = CStr(29)
                    Case "U"
                        ClcArr(i, j) = CStr(30)
                    Case "V"
                        ClcArr(i, j) = CStr(31)
                    Case "W"
                        ClcArr(i, j) = CStr(32)
                    Case "X"
                        ClcArr(i, j) = CStr(33)
                    Case "Y"
                        ClcArr(i, j) = CStr(34)
                    Case "Z"
                        ClcArr(i, j) = CStr(35)
                End Select

                ' Produce the actual license code
                CodeArr(i, j) = CStr(Val(ClcArr(i, j)) + Val(StaticArr(i, j)))

                intPCodeArr = CInt(Val(CodeArr(i, j)))
                If intPCodeArr > 35 Then
                    intPCodeArr -= 35
                    CodeArr(i, j) = CStr(intPCodeArr)
                End If

                tempCode3 = CodeArr(i, j)

                Select Case tempCode3
                    Case "10"
                        CodeArr(i, j) = "A"
                    Case "11"
                        CodeArr(i, j) = "B"
                    Case "12"
                        CodeArr(i, j) = "C"
                    Case "13"
                        CodeArr(i, j) = "D"
                    Case "14"
                        CodeArr(i, j) = "E"
                    Case "15"
                        CodeArr(i, j) = "F"
                    Case "16"
                        CodeArr(i, j) = "G"
                    Case "17"
                        CodeArr(i, j) = "H"
                    Case "18"
                        CodeArr(i, j) = "I"
                    Case "19"
                        CodeArr(i, j) = "J"
                    Case "20"
                        CodeArr(i, j) = "K"
                    Case "21"
                        CodeArr(i, j) = "L"
                    Case "22"
                        CodeArr(i, j) = "M"
                    Case "23"
                        CodeArr(i, j) = "N"
                    Case "24"
                        CodeArr(i, j) = "O"
                    Case "25"
                        CodeArr(i, j) = "P"
                    Case "26"
                        CodeArr(i, j) = "Q"
                    Case "27"
                        CodeArr(i, j) = "R"
                    Case "28"
                        CodeArr(i, j) = "S"
                    Case "29"
                        CodeArr(i, j) = "T"
                    Case "30"
                        CodeArr(i, j) = "U"
                    Case "31"
                        CodeArr(i, j) = "V"
                    Case "32"
                        CodeArr(i, j) = "W"
                    Case "33"
                        CodeArr(i, j) = "X"
                    Case "34"
                        CodeArr(i, j) = "Y"
                    Case "35"
                        CodeArr(i, j) = "Z"
                End Select
            Next
        Next

        ' Ensure the License code set to blank before assigning value
        LCode1 = ""
        LCode2 = ""
        LCode3 = ""
        LCode4 = ""

        ' Assign value inside the license code to store into database later
        For i = 0 To 3
            LCode1 &= CodeArr(0, i)
        Next
        For i = 0 To 3
            LCode2 &= CodeArr(1, i)
        Next
        For i = 0 To 3
            LCode3 &= CodeArr(2, i)
        Next
        For i = 0 To 3
            LCode4 &= CodeArr(3, i)
        Next
    End Sub
End Class
