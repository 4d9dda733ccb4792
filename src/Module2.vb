Imports System.IO

''' <summary>
''' Keeps one demo account of password records as seven parallel lists on FormData and moves them to
''' and from a plain text file under C:\PassSave\Temp; it also checks an activation number derived
''' from the processor ID. Loading runs OpenData, then DataRead, then PreviewData: the file text is
''' placed in txtOpen, its lines are split into ComboBox1 and ListBox2 to ListBox7, and the selected
''' index is mirrored into the edit boxes. Saving runs the other way: edits go back into the lists,
''' SetDataLine serialises them after a name and date header, the file is written, Encryp2 is called
''' and OpenData reloads. State passes only through the public fields, chiefly GetNameOpen,
''' elements, savedata and ActionSave, so these calls depend on running in that order. GetSerial,
''' Stat and Stat2 turn the processor ID into a number and compare it with typed input or with
''' reg.dat.
''' </summary>
Module Module2
    'Main
    Public GetNameOpen As String
    ''' <summary>
    ''' Current account password; ChangeP compares the typed current password with it and replaces
    ''' it before saving.
    ''' </summary>
    Public GetPassOpen As String
    Public UpdDate As String
    ''' <summary>
    ''' Output buffer: each save starts it with the name and date lines, SetDataLine appends the
    ''' rest, and the whole text goes to the Temp file in one WriteLine.
    ''' </summary>
    Public savedata As String
    Public elements As String
    Public MainInfo As String
    Public UserName As String
    Public Password As String
    Public WebUrl As String
    Public SecretQ As String
    Public SecretA As String
    Public KIN As String
    'getaction
    Public ActionSave As String
    ''' <summary>
    ''' Index that DataRead reselects after a reload when ActionSave is "update".
    ''' </summary>
    Public ItemSave As String
    Public toremove As String
    'otherfunction
    Public CPU As String
    Public serial As String
    ''' <summary>
    ''' Running checksum built by GetSerial and reset to 0 at the start of each call.
    ''' </summary>
    Public sum As Int64 = 0
    Public cpu_sum As String
    Public Reg2 As Double
    ''' <summary>
    ''' Value Stat2 reads from reg.dat; if the file is missing it keeps its previous value, which is
    ''' 0 at start.
    ''' </summary>
    Public readf As Double
    ''' <summary>
    ''' PreviewData resets this to 0 each time a record is shown.
    ''' </summary>
    Public CloseTime As Double
    Public OnTop As Boolean
    Public akauntname As String

    ''' <summary>
    ''' Fills the login combo with the demo account name minus its four-character ".szp" extension,
    ''' so "demo-akaunt.szp" becomes "demo-akaunt", then selects it; On Error Resume Next skips any
    ''' step that fails, such as GetFiles on a missing C:\PassSave folder.
    ''' </summary>
    Public Function LoginLoad() As Integer
        On Error Resume Next
        FormLogin.ComboBox1.Items.Clear()
        Dim di As IO.DirectoryInfo
        Dim files As IO.FileInfo()

        di = New IO.DirectoryInfo("C:\PassSave\")
        files = di.GetFiles("*.szp")
        FormLogin.ComboBox1.Items.Add("demo-akaunt.szp")
        Dim i As Integer
        Dim trimstr As String
        For i = 0 To FormLogin.ComboBox1.Items.Count - 1
            trimstr = FormLogin.ComboBox1.Items(i)
            ' Substring would fail on names shorter than four characters; the list only ever holds
            ' the demo name here.
            trimstr = trimstr.Substring(0, trimstr.Length - 4)
            FormLogin.ComboBox1.Items(i) = trimstr
        Next i
        FormLogin.ComboBox1.SelectedIndex = 0
    End Function

    ''' <summary>
    ''' Creates the demo account only when C:\PassSave\demo-akaunt.szp is absent: it writes a
    ''' three-line plain file to Temp with the name, the time stamp and "-1", sets the default
    ''' password "password", calls Encryp and tells the user the default password.
    ''' </summary>
    Public Function AddNewUser() As Integer
        If File.Exists("C:\PassSave\demo-akaunt.szp") = True Then

        Else

            'AddNewFile
            Call GetVreme()
            savedata = ""
            ' A count line of "-1" makes every loop in DataRead run zero times, which is how an
            ' empty account is stored.
            savedata = "demo-akaunt.szp" + vbNewLine + UpdDate + vbNewLine + "-1"
            'FileWriteSave
            GetNameOpen = "demo-akaunt.szp"
            GetPassOpen = "password"
            Dim fstr As StreamWriter
            fstr = New StreamWriter("C:\PassSave\Temp\demo-akaunt.szp")
            fstr.WriteLine(savedata)
            fstr.Close()
            'FileEncryp
            Encryp()
            MsgBox("Паролата по подразбиране е:" + vbNewLine + "password" + vbNewLine + "След като се логнете, можете да зададете нова парола!", vbInformation, "Сейф За Пароли")
        End If
    End Function

    ''' <summary>
    ''' Empties txtOpen, then loads the Temp copy of the open account into it, because DataRead
    ''' parses txtOpen's Lines rather than the file; afterwards it calls DeleteErrorFile. If the
    ''' file is absent nothing else happens.
    ''' </summary>
    Public Function OpenData() As Integer
        FormData.txtOpen.Text = ""

        Dim reader As StreamReader
        Dim firstLine As String

        If System.IO.File.Exists("C:\PassSave\Temp\" & GetNameOpen) = True Then
            reader = New StreamReader("C:\PassSave\Temp\" & GetNameOpen)
            FormData.txtOpen.Text = reader.ReadToEnd
            reader.Close()
            FormData.txtOpen.Select(0, 0)
            firstLine = FormData.txtOpen.Lines(0)
            DataRead()
            DeleteErrorFile()
        End If

    End Function

    Public Function DataRead() As Integer
        On Error Resume Next
        FormData.ComboBox1.Items.Clear()

        FormData.ListBox2.Items.Clear()
        FormData.ListBox3.Items.Clear()
        FormData.ListBox4.Items.Clear()
        FormData.ListBox5.Items.Clear()
        FormData.ListBox6.Items.Clear()
        FormData.ListBox7.Items.Clear()

        elements = ""
        akauntname = FormData.txtOpen.Lines(0)
        ' elements is text, so the loop bounds and offsets below rely on implicit numeric
        ' conversion.
        elements = FormData.txtOpen.Lines(2)
        If akauntname = "demo-akaunt.szp" Then
            Dim i As Integer

            For i = 0 To elements
                FormData.ComboBox1.Items.Add(FormData.txtOpen.Lines(3 + i))
            Next i
            For i = 0 To elements
                FormData.ListBox2.Items.Add(FormData.txtOpen.Lines(3 + (elements * 1) + 1 + i))
            Next i
            For i = 0 To elements
                FormData.ListBox3.Items.Add(FormData.txtOpen.Lines(3 + (elements * 2) + 2 + i))
            Next i
            For i = 0 To elements
                FormData.ListBox4.Items.Add(FormData.txtOpen.Lines(3 + (elements * 3) + 3 + i))
            Next i
            For i = 0 To elements
                FormData.ListBox5.Items.Add(FormData.txtOpen.Lines(3 + (elements * 4) + 4 + i))
            Next i
            For i = 0 To elements
                FormData.ListBox6.Items.Add(FormData.txtOpen.Lines(3 + (elements * 5) + 5 + i))
            Next i
            For i = 0 To elements
                FormData.ListBox7.Items.Add(FormData.txtOpen.Lines(3 + (elements * 6) + 6 + i))
            Next i
            ' Selects the first record, or the edited one in update mode, before PreviewData shows
            ' it; with On Error Resume Next a failed selection on an empty list is skipped.
            FormData.ComboBox1.SelectedIndex = 0
            If ActionSave = "update" Then
                FormData.ComboBox1.SelectedIndex = ItemSave
            End If
            Call PreviewData()
        End If
    End Function

    Public Function PreviewData() As Integer
        On Error Resume Next
        If ActionSave <> "sort" Then
            FormData.ListBox2.SelectedIndex = FormData.ComboBox1.SelectedIndex
            FormData.ListBox3.SelectedIndex = FormData.ComboBox1.SelectedIndex
            FormData.ListBox4.SelectedIndex = FormData.ComboBox1.SelectedIndex
            FormData.ListBox5.SelectedIndex = FormData.ComboBox1.SelectedIndex
            FormData.ListBox6.SelectedIndex = FormData.ComboBox1.SelectedIndex
            FormData.ListBox7.SelectedIndex = FormData.ComboBox1.SelectedIndex
            FormData.TextBox1.Text = FormData.ListBox2.Text
            FormData.TextBox2.Text = FormData.ListBox7.Text
            FormData.TextBox3.Text = FormData.ListBox3.Text
            FormData.TextBox4.Text = FormData.ListBox4.Text
            FormData.TextBox5.Text = FormData.ListBox5.Text
            FormData.TextBox6.Text = FormData.ListBox6.Text
        End If
        FormData.ToolStripStatusLabel1.Text = "Всичко записи: " & FormData.ComboBox1.Items.Count
        FormData.ToolStripStatusLabel2.Text = "Последна актуализация: " & FormData.txtOpen.Lines(1)
        CloseTime = 0
    End Function

    ''' <summary>
    ''' Rewrites the open account from the lists. In update mode it first copies the edit boxes back
    ''' to the selected index with the inverse of PreviewData's mapping. It then builds the header,
    ''' appends SetDataLine's output, writes the Temp file, calls Encryp2, clears the boxes and
    ''' reloads through OpenData.
    ''' </summary>
    Public Function SaveDataPass() As Integer
        ' elements is the last index, so this refuses once the stored value reaches 21 or more.
        If elements >= 21 Then
            MsgBox("Лимитираната версия позволява 20 броя записи!", vbExclamation, "Сейф За Пароли")
            Exit Function
        End If
        ' Accounts other than the demo name are not written at all.
        If akauntname = "demo-akaunt.szp" Then
            Call GetVreme()
            'FileWriteSave
            savedata = ""
            If ActionSave = "update" Then
                FormData.ListBox2.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox1.Text
                FormData.ListBox7.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox2.Text
                FormData.ListBox3.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox3.Text
                FormData.ListBox4.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox4.Text
                FormData.ListBox5.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox5.Text
                FormData.ListBox6.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox6.Text
            End If
            savedata = GetNameOpen + vbNewLine
            savedata = savedata + UpdDate + vbNewLine
            Call SetDataLine()
            Dim fstr As StreamWriter
            fstr = New StreamWriter("C:\PassSave\Temp\" & GetNameOpen)
            fstr.WriteLine(savedata)
            fstr.Close()
            Encryp2()
            'ClearData
            ClearData()
            OpenData()
        End If
    End Function

    ''' <summary>
    ''' Same steps as SaveDataPass; ChangeP calls it right after putting the new password in
    ''' GetPassOpen, so the rewrite runs with that value in place.
    ''' </summary>
    Public Function ChangeOldPass() As Integer
        If elements >= 21 Then
            MsgBox("Лимитираната версия позволява 20 броя записи!", vbExclamation, "Сейф За Пароли")
            Exit Function
        End If
        If akauntname = "demo-akaunt.szp" Then
            Call GetVreme()
            'FileWriteSave
            savedata = ""
            If ActionSave = "update" Then
                FormData.ListBox2.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox1.Text
                FormData.ListBox7.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox2.Text
                FormData.ListBox3.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox3.Text
                FormData.ListBox4.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox4.Text
                FormData.ListBox5.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox5.Text
                FormData.ListBox6.Items(FormData.ComboBox1.SelectedIndex) = FormData.TextBox6.Text
            End If
            savedata = GetNameOpen + vbNewLine
            savedata = savedata + UpdDate + vbNewLine
            Call SetDataLine()
            Dim fstr As StreamWriter
            fstr = New StreamWriter("C:\PassSave\Temp\" & GetNameOpen)
            fstr.WriteLine(savedata)
            fstr.Close()
            Encryp2()
            'ClearData
            ClearData()
            OpenData()
        End If
    End Function

    ''' <summary>
    ''' Appends a record from FormNew to the end of every list, saves the way SaveDataPass does, and
    ''' selects the new last record after the reload. It returns silently when elements is 19 or
    ''' more, and it does not test the account name.
    ''' </summary>
    Public Function SaveDataPassNew() As Integer
        If elements >= 19 Then
            GoTo skip
        End If
        'FileWriteSave
        Call GetVreme()
        savedata = ""
        FormData.ComboBox1.Items.Add(FormNew.TextBox1.Text)
        FormData.ListBox2.Items.Add(FormNew.TextBox2.Text)
        ' FormNew's TextBox3 feeds ListBox7, and TextBox4 to TextBox7 feed ListBox3 to ListBox6.
        FormData.ListBox7.Items.Add(FormNew.TextBox3.Text)
        FormData.ListBox3.Items.Add(FormNew.TextBox4.Text)
        FormData.ListBox4.Items.Add(FormNew.TextBox5.Text)
        FormData.ListBox5.Items.Add(FormNew.TextBox6.Text)
        FormData.ListBox6.Items.Add(FormNew.TextBox7.Text)
        savedata = GetNameOpen + vbNewLine
        savedata = savedata + UpdDate + vbNewLine
        Call SetDataLine()
        Dim fstr As StreamWriter
        fstr = New StreamWriter("C:\PassSave\Temp\" & GetNameOpen)
        fstr.WriteLine(savedata)
        fstr.Close()
        Encryp2()
        'ClearData
        ClearData()
        OpenData()
        FormData.ComboBox1.SelectedIndex = FormData.ComboBox1.Items.Count - 1
skip:
    End Function

    ''' <summary>
    ''' Replaces blank or whitespace-only entries in ListBox2 to ListBox6 with the placeholder "няма
    ''' въведено"; ListBox7 and the titles stay as they are. The indexes come from ListBox2's count,
    ''' so each other list must hold at least that many items.
    ''' </summary>
    Public Function FillEmpty() As Integer
        Dim j As Integer
        For j = FormData.ListBox2.Items.Count - 1 To 0 Step -1
            If FormData.ListBox2.Items(j).ToString.Trim.Length = 0 Then
                FormData.ListBox2.Items(j) = "няма въведено"
            End If
            If FormData.ListBox3.Items(j).ToString.Trim.Length = 0 Then
                FormData.ListBox3.Items(j) = "няма въведено"
            End If
            If FormData.ListBox4.Items(j).ToString.Trim.Length = 0 Then
                FormData.ListBox4.Items(j) = "няма въведено"
            End If
            If FormData.ListBox5.Items(j).ToString.Trim.Length = 0 Then
                FormData.ListBox5.Items(j) = "няма въведено"
            End If
            If FormData.ListBox6.Items(j).ToString.Trim.Length = 0 Then
                FormData.ListBox6.Items(j) = "няма въведено"
            End If
        Next
    End Function

    ''' <summary>
    ''' Appends the lists to savedata after the header the caller has already put there: first the
    ''' last-index line, then seven CRLF-terminated blocks in the order titles, ListBox2, ListBox3,
    ''' ListBox4, ListBox5, ListBox6, ListBox7, which is the order DataRead reads back. It also
    ''' resets elements, e.g. "2" for three records, or "-1" for an empty list with no block lines.
    ''' </summary>
    Public Function SetDataLine() As Integer
        elements = ""
        MainInfo = ""
        UserName = ""
        Password = ""

        WebUrl = ""
        SecretQ = ""
        SecretA = ""
        KIN = ""

        ' Each list needs at least as many items as ComboBox1 or the indexing below fails; AddKIN
        ' rebuilds ListBox7 to that length.
        elements = FormData.ComboBox1.Items.Count - 1
        Dim i As Integer
        For i = 0 To elements
            MainInfo = MainInfo & FormData.ComboBox1.Items(i) & vbCr & vbLf
            UserName = UserName & FormData.ListBox2.Items(i) & vbCr & vbLf
            Password = Password & FormData.ListBox3.Items(i) & vbCr & vbLf
            WebUrl = WebUrl & FormData.ListBox4.Items(i) & vbCr & vbLf
            SecretQ = SecretQ & FormData.ListBox5.Items(i) & vbCr & vbLf
            SecretA = SecretA & FormData.ListBox6.Items(i) & vbCr & vbLf
            KIN = KIN & FormData.ListBox7.Items(i) & vbCr & vbLf
        Next
        savedata = savedata + elements + vbNewLine
        savedata = savedata + MainInfo
        savedata = savedata + UserName
        savedata = savedata + Password
        savedata = savedata + WebUrl
        savedata = savedata + SecretQ
        savedata = savedata + SecretA
        savedata = savedata + KIN
    End Function

    ''' <summary>
    ''' Removes the selected record from all seven lists, then saves. ActionSave is set to "delete"
    ''' so that SaveDataPass skips its update step and does not copy the edit boxes back into the
    ''' lists; toremove keeps the removed index as text.
    ''' </summary>
    Public Function Deletesave() As Integer
        toremove = FormData.ComboBox1.SelectedIndex
        ActionSave = "delete"
        Dim t As Integer = FormData.ComboBox1.SelectedIndex
        FormData.ListBox7.Items.RemoveAt(t)
        FormData.ListBox6.Items.RemoveAt(t)
        FormData.ListBox5.Items.RemoveAt(t)
        FormData.ListBox4.Items.RemoveAt(t)
        FormData.ListBox3.Items.RemoveAt(t)
        FormData.ListBox2.Items.RemoveAt(t)
        FormData.ComboBox1.Items.RemoveAt(t)
        ClearData()
        SaveDataPass()
    End Function

    ''' <summary>
    ''' Empties the six edit boxes, ignoring any error.
    ''' </summary>
    Public Function ClearData() As Integer
        On Error Resume Next
        FormData.TextBox1.Text = ""
        FormData.TextBox2.Text = ""
        FormData.TextBox3.Text = ""
        FormData.TextBox4.Text = ""
        FormData.TextBox5.Text = ""
        FormData.TextBox6.Text = ""
    End Function

    ''' <summary>
    ''' Builds the save stamp as hours:minutes/day.month.year by picking characters by position from
    ''' TimeString ("HH:mm:ss") and DateString ("MM-dd-yyyy"). Val turns each digit character into
    ''' the same digit, so a TimeString of 09:05:30 puts 09:05 before the slash.
    ''' </summary>
    Public Function GetVreme() As Integer
        UpdDate = Val(TimeString(0)) & Val(TimeString(1)) & ":" & Val(TimeString(3)) & Val(TimeString(4)) & "/" & DateString(3) & DateString(4) & "." & DateString(0) & DateString(1) & "." & DateString(6) & DateString(7) & DateString(8) & DateString(9)
    End Function

    ''' <summary>
    ''' Changes the password only when the current-password box equals GetPassOpen and both
    ''' new-password boxes match and are non-empty. On success it saves through ChangeOldPass and
    ''' closes the form; otherwise it shows an error and changes nothing.
    ''' </summary>
    Public Function ChangeP() As Integer
        If GetPassOpen = FormPassChange.TextBox1.Text Then
            If FormPassChange.TextBox2.Text = FormPassChange.TextBox3.Text And FormPassChange.TextBox2.Text <> "" And FormPassChange.TextBox3.Text <> "" Then
                GetPassOpen = FormPassChange.TextBox3.Text
                ChangeOldPass()
                MsgBox("Паролата е сменена успешно!", vbInformation, "Сейф за Пароли")
                FormPassChange.Close()
            Else
                MsgBox("Не сте въвели правилно новата парола!", vbCritical, "Сейф за Пароли")
            End If
        Else
            MsgBox("Въвели сте грешна текуща парола!", vbCritical, "Сейф за Пароли")
        End If
    End Function

    ''' <summary>
    ''' Reads the Temp copy into txtOpen the way OpenData does, but only checks it: if the first
    ''' line is not the expected account name it calls DeleteErrorFile, and no lists are filled.
    ''' </summary>
    Public Function CheckForszp() As Integer
        Dim reader As StreamReader
        Dim firstLine As String

        If System.IO.File.Exists("C:\PassSave\Temp\" & GetNameOpen) = True Then
            reader = New StreamReader("C:\PassSave\Temp\" & GetNameOpen)
            FormData.txtOpen.Text = reader.ReadToEnd
            reader.Close()
            FormData.txtOpen.Select(0, 0)
            firstLine = FormData.txtOpen.Lines(0)
            If firstLine <> GetNameOpen Then
                DeleteErrorFile()
            End If
        End If
    End Function

    ''' <summary>
    ''' Turns the first processor's ProcessorID into a number: for the character at 1-based position
    ''' t, sum becomes 2*sum + weight*t*factor, with the weight and factor chosen per hex character.
    ''' Other characters add nothing but still advance t. For "A1", A gives 0+0+12*1*1 = 12, then 1
    ''' at t=2 gives 12+12+11*2*3 = 90, so cpu_sum is "90".
    ''' </summary>
    Public Function GetSerial() As Integer
        CPU = GetWmiDeviceSingleValue("Win32_Processor", "ProcessorID")
        cpu_sum = ""
        sum = 0
        Dim t As Integer = 1
        For Each item As Char In CPU
            Select Case item.ToString.ToUpper
                Case "A"
                    sum = sum + ((sum + (12 * (t * 1))))
                Case "B"
                    sum = sum + ((sum + (14 * (t * 2))))
                Case "C"
                    sum = sum + ((sum + (12 * (t * 2))))
                Case "D"
                    sum = sum + ((sum + (13 * (t * 2))))
                Case "E"
                    sum = sum + ((sum + (15 * (t * 2))))
                Case "F"
                    sum = sum + ((sum + (17 * (t * 3))))
                Case "1"
                    sum = sum + ((sum + (11 * (t * 3))))
                Case "2"
                    sum = sum + ((sum + (12 * (t * 4))))
                Case "3"
                    sum = sum + ((sum + (13 * (t * 5))))
                Case "4"
                    sum = sum + ((sum + (14 * (t * 6))))
                Case "5"
                    sum = sum + ((sum + (15 * (t * 5))))
                Case "6"
                    sum = sum + ((sum + (16 * (t * 8))))
                Case "7"
                    sum = sum + ((sum + (17 * (t * 9))))
                Case "8"
                    sum = sum + ((sum + (18 * (t * 10))))
                Case "9"
                    sum = sum + ((sum + (19 * (t * 13))))
                Case "0"
                    sum = sum + ((sum + (29 * (t * 11))))
            End Select
            t = t + 1
        Next
        ' Stored as text; an ID with no counted characters leaves "0".
        cpu_sum = sum
    End Function

    ''' <summary>
    ''' Returns the named property of the first instance of the WMI class as text, or an empty
    ''' string when the class has no instances.
    ''' </summary>
    Public Function GetWmiDeviceSingleValue(ByVal WmiClass As String, ByVal WmiProperty As String) As String
        Dim value As String = ""
        For Each instance As System.Management.ManagementObject In New System.Management.ManagementClass(WmiClass).GetInstances()
            value = instance(WmiProperty).ToString
            Exit For
        Next
        Return value
    End Function

    Public Function Stat() As Integer
        On Error Resume Next
        Call GetSerial()
        Dim actcode As String
        Dim cpusum_val As String = cpu_sum
        ' For s = cpu_sum this is s*s + 59/s + 118*s/3, made whole by the integer division by 1,
        ' which rounds. For s = 90: 8100 + 0.66 + 3540 = 11640.66, so the expected code is 11641.
        actcode = (((cpusum_val * cpusum_val) + ((59 / cpusum_val) + (118 * (cpusum_val / 3)))) \ 1)
        ' A matching code is written to reg.dat, and the file is then marked hidden.
        If Form2.TextBox2.Text = actcode Then
            Dim file As IO.FileInfo
            Dim fstr As StreamWriter
            ' "Passsave" reaches the same folder as "PassSave" because Windows paths ignore case.
            fstr = New StreamWriter("C:\Passsave\Temp\reg.dat")
            fstr.WriteLine(actcode)
            fstr.Close()
            file = My.Computer.FileSystem.GetFileInfo("C:\Passsave\Temp\reg.dat")
            file.Attributes = file.Attributes Or System.IO.FileAttributes.Hidden
            MsgBox("Сейф за Пароли беше регистриран успешно!", vbInformation, "Сейф за пароли")
            Form2.Close()
        Else
            MsgBox("Грешен активационен код!", vbExclamation, "Сейф за пароли")
        End If
    End Function

    ''' <summary>
    ''' Recomputes the same number as Stat and compares it with the value read from reg.dat; if the
    ''' two differ it shows Form2 as a modal dialog. The check is skipped when cpu_sum is a single
    ''' character, such as "0".
    ''' </summary>
    Public Function Stat2() As Integer
        On Error Resume Next
        Dim cpusum_val As String
        If System.IO.File.Exists("C:\Passsave\Temp\reg.dat") Then
            Dim theContents As String
            Dim fstr As StreamReader
            fstr = New StreamReader("C:\Passsave\Temp\reg.dat")
            theContents = IO.File.ReadAllLines("C:\Passsave\Temp\reg.dat")(0)
            readf = fstr.ReadToEnd
            fstr.Close()
        End If
        Call GetSerial()
        cpusum_val = cpu_sum
        Reg2 = (((cpusum_val * cpusum_val) + ((59 / cpusum_val) + (118 * (cpusum_val / 3)))) \ 1)
        If cpu_sum.Length > 1 Then
            If readf - Reg2 = 0 Then
            Else
                Form2.ShowDialog()
            End If
        End If
    End Function

    ''' <summary>
    ''' Refills ListBox7 with one empty entry per title so its item count matches ComboBox1, which
    ''' SetDataLine and PreviewData index by.
    ''' </summary>
    Public Function AddKIN() As Integer
        FormData.ListBox7.Items.Clear()
        Dim i As Integer
        For i = 0 To FormData.ComboBox1.Items.Count - 1
            FormData.ListBox7.Items.Add("")
        Next
    End Function

End Module
