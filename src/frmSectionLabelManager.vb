' Lets the user browse the host application's active section catalogues and add bar-section labels
' to the current project, or delete labels that no bar uses. Init connects to the host, builds
' unit coefficients, sets up SysPath and fills the catalogue list. Picking a catalogue opens its
' XML database, cached in bases, and lists its families; picking a family lists its profiles in
' ListBox1. copySect and deleteSect change the host's labels and then rebuild sectColl and
' ListBox2 so the two match. When CheckBox1 expands the form, DrawSymb shows the chosen profile's
' values and outline.
Imports RobotOM
Imports ADSK = DRobotSectLblMngr.Autodesk.Common

Friend Class frmSectionLabelManager
    Inherits System.Windows.Forms.Form

    Private robapp As RobotApplication 'RobotApplication
    ''' <summary>
    ''' Set at the end of Init and opened by CommandButton6; it is either a topic resolved by
    ''' ManageOnlineHelp or a fallback .chm path.
    ''' </summary>
    Private helpFile As String


    ''' <summary>
    ''' Each member indexes the coeff, unit, Ctrl and vType arrays. sectMax equals the 18 real
    ''' members and is the exclusive upper bound of every loop over them.
    ''' </summary>
    Private Enum SectParameters
        sectVPY
        sectVY
        sectVPZ
        sectVZ
        sectWX
        sectWY
        sectWZ
        sectRA
        sectRI
        sectH
        sectBF
        sectTF
        sectTW
        sectMASS
        sectAX
        sectIX
        sectIY
        sectIZ
        sectMax
    End Enum

    ''' <summary>
    ''' Names of the project's bar-section labels, read with 1-based indexes; deleteSect and
    ''' copySect rewrite it from ListBox2, and fillSelectedSect copies it back.
    ''' </summary>
    Dim sectColl As RobotNamesArray

    Dim SysPath As syspathsLib.Sysn
    Dim DB As IDbRootLib.DbDatabase
    Dim rst As IDbRootLib.DbTableData
    Dim rstf As IDbRootLib.DbTableData

    ''' <summary>
    ''' True while gboxSectionProperties is shown; CheckBox1 flips it instead of reading Checked, so
    ''' the two only agree if they start in step.
    ''' </summary>
    Dim expanded As Boolean

    Dim fullHeight, mainHeight As Short 'full height with details
    Dim currAliasColumn As String

    '-------------
    Dim RM_IsCOMWithSectionAlias As Boolean

    ''' <summary>
    ''' The profile and catalogue that DrawSymb shows; only Draw sets them.
    ''' </summary>
    Dim currSect, currBase As String
    '------------
    Dim imgRect As rect
    Dim initOK As Boolean

    Dim rls As RobotLabelServer
    Dim rl As RobotLabel
    ''' <summary>
    ''' Divisor for each parameter when it is shown. It defaults to 1 and is replaced in Init only
    ''' when Init connects to the host.
    ''' </summary>
    Dim coeff(SectParameters.sectMax) As Double
    Dim unit(SectParameters.sectMax) As String
    ''' <summary>
    ''' Column 0 holds the value text box for a parameter and column 1 its unit label.
    ''' </summary>
    Dim Ctrl(SectParameters.sectMax, 1) As Object
    Dim vType(SectParameters.sectMax) As RobotOM.IRobotBarSectionDataValue

    '--------------------

    Dim bases As New SortedList

    ''' <summary>
    ''' Writes val divided by c into vE and the unit text into vU. A c of 0 or less shows val
    ''' unchanged. Example: val 0.3 with c 0.001 shows 300.
    ''' </summary>
    Private Sub setVal(ByRef vE As Object,
                  ByRef vU As Object,
                  ByRef val As Double,
                  ByRef c As Double,
                  ByRef u As String)
        Dim v As Double
        If (c > 0.0#) Then
            v = val / c
        Else
            v = val
        End If
        vE.Text = v.ToString
        vU.Text = u

    End Sub

    ''' <summary>
    ''' With reset, sect and base are ignored and the first ListBox1 entry in the current catalogue
    ''' is shown. If ListBox1 is empty, the previous currSect stays. DrawSymb runs whether or not
    ''' the panel is expanded.
    ''' </summary>
    Private Sub Draw(ByRef sect As String, ByRef base As String, Optional ByRef reset As Boolean = False)

        If reset Then
            If (ListBox1.Items.Count > 0) Then
                currSect = ListBox1.Items(0).ToString
                currBase = catalogues.Text
            End If
        Else
            currSect = sect
            currBase = base
        End If
        DrawSymb()
    End Sub

    ' Shows the values of currSect in the model's units and draws its outline into PictureBox1. The
    ' host gives the data through a bar-section label that is not stored. Where currSect is empty
    ' or not found, the value boxes are emptied.
    Private Sub DrawSymb()
        rls = robapp.Project.Structure.Labels
        rl = rls.Create(IRobotLabelType.I_LT_BAR_SECTION, currSect)
        ' AndAlso stops an empty name from being loaded.
        Dim found As Boolean = currSect <> "" AndAlso rl.Data.LoadFromDBase(currSect)
        Dim i As Integer
        For i = 0 To SectParameters.sectMax - 1
            If found Then
                setVal(Ctrl(i, 0), Ctrl(i, 1), rl.Data.GetValue(vType(i)), coeff(i), unit(i))
            Else
                ' Only the value boxes are cleared; the unit labels keep their text.
                Ctrl(i, 0).Text = ""
            End If
        Next i

        ' Leaves a 4-pixel margin inside the picture box for the outline.
        imgRect.Left = 4
        imgRect.Top = 4
        imgRect.Right = PictureBox1.ClientSize.Width - 4
        imgRect.Bottom = PictureBox1.ClientSize.Height - 4
        Dim img As New Bitmap(PictureBox1.ClientSize.Width, PictureBox1.ClientSize.Height)
        Using g As Graphics = Graphics.FromImage(img)
            g.Clear(PictureBox1.BackColor)
            If found Then g.DrawPolygon(Pens.Black, outline(rl.Data))
        End Using
        ' The new bitmap is assigned before the old one is disposed, so the picture box never
        ' holds a disposed image.
        Dim old As Image = PictureBox1.Image
        PictureBox1.Image = img
        If old IsNot Nothing Then old.Dispose()
    End Sub

    ' The section's outline, centred in imgRect and scaled to fit it: an I shape from H, BF, TF and
    ' TW, or a plain H x BF rectangle where TF or TW is 0.
    Private Function outline(ByVal data As RobotBarSectionData) As PointF()
        ' h, b and tw are halves measured from the centre. tf is not halved because it is measured
        ' inward from the outer edges. Example: D 200, BF 100, TF 10, TW 6 gives h 100, b 50 and
        ' tw 3, so the flanges' inner edges lie at y ±90 and the web at x ±3.
        Dim h As Double = data.GetValue(IRobotBarSectionDataValue.I_BSDV_D) / 2
        Dim b As Double = data.GetValue(IRobotBarSectionDataValue.I_BSDV_BF) / 2
        Dim tf As Double = data.GetValue(IRobotBarSectionDataValue.I_BSDV_TF)
        Dim tw As Double = data.GetValue(IRobotBarSectionDataValue.I_BSDV_TW) / 2
        ' Corners as (x, y) from the centre, y downwards, clockwise from the top left.
        Dim corners(,) As Double
        If tf > 0 And tw > 0 Then
            corners = {{-b, -h}, {b, -h}, {b, tf - h}, {tw, tf - h}, {tw, h - tf}, {b, h - tf},
                       {b, h}, {-b, h}, {-b, h - tf}, {-tw, h - tf}, {-tw, tf - h}, {-b, tf - h}}
        Else
            corners = {{-b, -h}, {b, -h}, {b, h}, {-b, h}}
        End If
        ' One scale for both axes keeps the proportions. Example: a 200 x 100 pixel imgRect and a
        ' 100-wide, 200-deep profile gives min(200/100, 100/200) = 0.5, a 50 x 100 pixel drawing.
        Dim scale As Double = Math.Min((imgRect.Right - imgRect.Left) / (2 * b), (imgRect.Bottom - imgRect.Top) / (2 * h))
        Dim points(corners.GetLength(0) - 1) As PointF
        Dim i As Integer
        For i = 0 To points.Length - 1
            ' Corner offsets are scaled and moved to the centre of imgRect.
            points(i) = New PointF((imgRect.Left + imgRect.Right) / 2 + corners(i, 0) * scale,
                                   (imgRect.Top + imgRect.Bottom) / 2 + corners(i, 1) * scale)
        Next i
        Return points
    End Function

    Private Function familyFind(ByRef fam As String) As Integer


    End Function

    ''' <summary>
    ''' Returns the text before the first space, for example "HEA 200" gives "HEA". It returns ""
    ''' when there is no space or the text starts with one, since InStr is 1-based and returns 0
    ''' when nothing is found.
    ''' </summary>
    Private Function getFamily(ByRef sect As String) As String
        Dim blank As String = " "
        Dim P1 As Short = InStr(sect, blank)
        If (P1 > 1) Then
            getFamily = Microsoft.VisualBasic.Left(sect, P1 - 1)
        Else
            getFamily = ""
        End If
    End Function

    ''' <summary>
    ''' Reads the registry value named base into currAliasColumn. Any error jumps to L0 and leaves
    ''' it "".
    ''' </summary>
    Private Sub setAlias(ByRef base As String)
        currAliasColumn = ""
        On Error GoTo L0
        currAliasColumn = GetString(Microsoft.Win32.RegistryHive.CurrentUser, "\Software\Tordelix\robot\ProfAliases\", base)
L0:
        On Error Resume Next

    End Sub
    Private Sub catalogues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles catalogues.SelectedIndexChanged
        ' Sends a pick from the list through the same reload as typed text.
        catalogues_TextChanged(catalogues, New System.EventArgs())
    End Sub
    Private Sub catalogues_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles catalogues.TextChanged
        Dim iDatabase As Integer

        Dim robPrj As RobotProjectPreferences = robapp.Kernel.ProjectPreferences
        ' Find gives a 1-based index, so only values above 0 go on.
        iDatabase = robPrj.SectionsActive.Find(catalogues.Text)
        If (iDatabase > 0) Then
            Dim path As String = ""
            Dim rc1 As Integer

            Dim DB1 As RobotSectionDatabase = robPrj.SectionsActive.GetDatabase(iDatabase)
            TextBox1.Text = DB1.Description
            ' The catalogue's XML file name is its database name with "pro.xml" appended.
            Dim db_name As String = DB1.Name + "pro.xml" ' xml_name
            ' The rest runs only when rc1 comes back nonzero. path is then used as the file path
            ' of a database that is not yet cached.
            SysPath.REP.ChkCfg(&H101, db_name, path, rc1)
            If (rc1 <> 0) Then
                If (bases.Contains(db_name)) Then
                    DB = bases(db_name)
                Else
                    DB = New IDbRootLib.DbDatabase
                    DB.Source.FilePath = path
                    bases(db_name) = DB
                End If


                Dim tb_name As String = ""
                Dim sqlText As String = "SELECT DISTINCT name FROM shape"
                ' Query writes the name of its result table into tb_name, and TableDataByName
                ' reads the rows back. This local rst hides the field of the same name.
                If (DB.Query(sqlText, tb_name)) Then
                    Dim rst As IDbRootLib.DbTableData = DB.TableDataByName(tb_name)
                    Dim j As Integer
                    families.Items.Clear()
                    For j = 0 To rst.RowsCount - 1
                        families.Items.Add(rst.Row(j).FieldByIndex(0).Value)
                    Next j
                End If
                If (families.Items.Count > 0) Then
                    ' Setting Text fires families_TextChanged, which lists the first family's
                    ' profiles.
                    families.Text = CStr(families.Items(0))
                End If
            End If
        End If
    End Sub
    Private Sub families_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles families.SelectedIndexChanged
        families_TextChanged(families, New System.EventArgs())
    End Sub
    Private Sub families_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles families.TextChanged
        Dim tb_name As String = ""
        ' Single quotes in the family name are doubled so the name cannot end the SQL literal.
        ' Only the first description row is shown.
        Dim sqlText As String = "SELECT description FROM ProfileName WHERE shape == '" + families.Text.Replace("'", "''") + "'"
        If (DB.Query(sqlText, tb_name)) Then
            rstf = DB.TableDataByName(tb_name)
            Dim st As String
            If (rstf.RowsCount > 0) Then
                st = CType(rstf.Row(0).FieldByIndex(0).Value, String)
            Else
                st = ""
            End If
            TextBox2.Text = st

        End If

        ' The second query reuses tb_name and rstf. Sorting by name and then dimensions gives the
        ' order ListBox1 shows.
        sqlText = "SELECT name, dim1, dim2, dim3 FROM shape WHERE name == '" + families.Text.Replace("'", "''") + "' ORDER BY name, dim1, dim2, dim3"
        If (DB.Query(sqlText, tb_name)) Then
            rstf = DB.TableDataByName(tb_name)
            ListBox1.Items.Clear()
            Dim dim1, dim2 As Double
            Dim dim3 As Double
            Dim st As String
            Dim i As Integer
            If (rstf.RowsCount > 0) Then
                For i = 0 To rstf.RowsCount - 1
                    Dim name As String = CType(rstf.Row(i).FieldByIndex(0).Value, String)
                    dim1 = CDbl(rstf.Row(i).FieldByIndex(1).Value)
                    dim2 = CDbl(rstf.Row(i).FieldByIndex(2).Value)
                    dim3 = CDbl(rstf.Row(i).FieldByIndex(3).Value)
                    ' Str puts a leading space before a positive number, and getFamily splits on
                    ' that space. Example: HEA with 200, 0, 0 gives "HEA 200". HEA with 200, 100,
                    ' 10 gives "HEA 200x100x10". With dim2 0 and dim3 12 it gives "HEA 200x12".
                    st = name + Str(dim1)
                    If (dim2 > 0.0#) Then
                        st = st + "x" + Trim(Str(dim2)) _
                        + "x" + Trim(Str(dim3))
                    ElseIf (dim3 > 0.0#) Then
                        st = st + "x" + Trim(Str(dim3))
                    End If
                    ListBox1.Items.Add(st)
                Next i
            End If
            ' After the list is reloaded, the preview moves to its first profile.
            Draw("", "", True)
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds ListBox2 from sectColl, whose indexes run from 1 to Count.
    ''' </summary>
    Private Sub fillSelectedSect()
        Dim i_sect As Short
        ListBox2.Items.Clear()
        Dim sect_name As String
        For i_sect = 1 To sectColl.Count
            sect_name = sectColl.Get(i_sect)
            ListBox2.Items.Add(sect_name)
        Next i_sect

    End Sub
    ''' <summary>
    ''' Walks backward so RemoveAt does not shift the entries still to be visited. A label that a
    ''' bar uses is kept in both the project and the list.
    ''' </summary>
    Private Sub deleteSect(Optional ByRef all As Boolean = False)

        Dim i_sect As Short
        Dim sect_name As String
        Dim labels As RobotLabelServer
        labels = robapp.Project.Structure.Labels
        For i_sect = ListBox2.Items.Count - 1 To 0 Step -1
            If all Or ListBox2.GetSelected(i_sect) Then
                sect_name = ListBox2.Items(i_sect).ToString
                If Not labels.IsUsed(IRobotLabelType.I_LT_BAR_SECTION, sect_name) Then
                    ListBox2.Items.RemoveAt(i_sect)
                    labels.Delete(IRobotLabelType.I_LT_BAR_SECTION, sect_name)
                End If
            End If
        Next i_sect
        ' sectColl is resized and refilled from ListBox2, then ListBox2 is rebuilt from it, so the
        ' two hold the same names.
        If Not sectColl Is Nothing Then
            sectColl.SetSize(ListBox2.Items.Count)
            For i_sect = 0 To ListBox2.Items.Count - 1
                sect_name = ListBox2.Items(i_sect).ToString
                sectColl.Set(i_sect + 1, sect_name)
            Next i_sect
            fillSelectedSect()
        End If
    End Sub
    ''' <summary>
    ''' Two passes: the first counts selected names that are already labels and asks before going
    ''' on, and the second creates only the missing ones.
    ''' </summary>
    Private Sub copySect(Optional ByRef all As Boolean = False)
        Dim i_sect As Short
        Dim sect_name As String
        Dim rl As RobotLabel
        Dim labels As RobotLabelServer
        Dim existing As Short


        Dim firstn As String = ""
        labels = robapp.Project.Structure.Labels
        existing = 0
        For i_sect = ListBox1.Items.Count - 1 To 0 Step -1
            If all Or ListBox1.GetSelected(i_sect) Then
                sect_name = ListBox1.Items(i_sect).ToString

                ' In this code, Find returning -1 means the name is not yet among the labels.
                If sectColl.Find(sect_name, 1) <> -1 Then
                    existing = existing + 1
                    firstn = sect_name
                End If
            End If
        Next i_sect
        If (existing > 0) Then
            If (existing = 1) Then
                sect_name = firstn
            Else
                ' With several duplicates, the count is shown instead of a name; Str gives it a
                ' leading space, as in " 3".
                sect_name = Str(existing)
            End If
            sect_name = My.Resources.Strings.QExists.Replace("%s", """" + sect_name + """")
            If (MessageBox.Show(sect_name, Text, MessageBoxButtons.YesNo) <> System.Windows.Forms.DialogResult.Yes) Then
                Exit Sub
            End If
        End If


        For i_sect = ListBox1.Items.Count - 1 To 0 Step -1
            If all Or ListBox1.GetSelected(i_sect) Then
                sect_name = ListBox1.Items(i_sect).ToString
                If sectColl.Find(sect_name, 1) = -1 Then
                    ListBox2.Items.Add(sect_name)
                    ' Storing the new label is what adds it to the project; Create alone is not
                    ' enough for that.
                    rl = labels.Create(IRobotLabelType.I_LT_BAR_SECTION, sect_name)
                    labels.Store(rl)
                End If
            End If
        Next
        ' Resynchronises sectColl and ListBox2 in the same way as deleteSect.
        If Not sectColl Is Nothing Then
            sectColl.SetSize(ListBox2.Items.Count)
            For i_sect = 0 To ListBox2.Items.Count - 1
                sect_name = ListBox2.Items(i_sect).ToString
                sectColl.Set(i_sect + 1, sect_name)
            Next i_sect
            fillSelectedSect()
        End If

    End Sub
    Private Sub btnAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAdd.Click
        copySect()
    End Sub
    Private Sub btnRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRemove.Click
        deleteSect()
    End Sub
    Private Sub btnAddAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAddAll.Click
        ' Adding every profile of the family needs a Yes first.
        If (MessageBox.Show(My.Resources.Strings.QAddAll, Text, MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes) Then
            copySect(True)
        End If
    End Sub
    Private Sub btnRemoveAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRemoveAll.Click
        If (MessageBox.Show(My.Resources.Strings.QDeleteAll, Text, MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes) Then
            deleteSect(True)
        End If
    End Sub
    Private Sub CommandButton5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandButton5.Click
        ' Gives focus back to the host window once the form closes.
        Close()
        robapp.Window.Activate()
    End Sub
    Private Sub CommandButton6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandButton6.Click
        ' Opens the help file or topic that Init resolved into helpFile.
        HtmlHelp(Me.Handle.ToInt32, helpFile, &H1, 1)
    End Sub
    ''' <summary>
    ''' Does the same toggle as CheckBox1_CheckedChanged.
    ''' </summary>
    Private Sub CommandButtonMore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        expanded = Not expanded

        If (expanded) Then
            Expand()
        Else
            Collapse()
        End If

        UpdateDialog()
    End Sub

    Private Sub frmSectionLabelManager_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        robapp.Window.Activate()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Enables Add once a profile is selected; nothing here disables it again.
        If (Not ListBox1.SelectedItem Is Nothing) Then
            btnAdd.Enabled = True
        End If
        ' The preview follows the selection only while CheckBox1 is checked.
        If (CheckBox1.Checked AndAlso Not ListBox1.SelectedItem Is Nothing) Then
            Draw(
                ListBox1.SelectedItem.ToString,
                catalogues.Text)
        End If
    End Sub

    ''' <summary>
    ''' Splits ProgramVersion at its first two dots. Example: "14.01.1234" gives "14", "01" and
    ''' 1234, and "2010.5.4" gives "2010", "5" and 4. With fewer than two dots, j is 0 and the fixed
    ''' values below are used.
    ''' </summary>
    Private Sub setVerNo(ByRef ProductverNo As String, ByRef ProductPatchNo As String, ByRef ProductCompilNo As Integer)
        Dim s, m As String
        Dim i, j As Short
        m = "."
        s = robapp.ProgramVersion
        'For RM, it's form of 14.01.1234 (version, patch, compil)
        'For High Rise, it's form of 2010.5.4,
        'or just 2010.0 (the last is same)
        i = InStr(s, m)
        j = InStr(i + 1, s, m)
        If (j > 0) Then
            ProductverNo = Microsoft.VisualBasic.Left(s, i - 1)
            ProductPatchNo = Mid(s, i + 1, j - i - 1)
            ProductCompilNo = Val(Mid(s, j + 1, Len(s) - j))
        Else
            ProductverNo = "18.03"
            ProductPatchNo = "0"
            ProductCompilNo = 0
        End If
    End Sub
    ''' <summary>
    ''' Maps a host language to the three-letter name of its help folder; unknown languages get ENU.
    ''' </summary>
    Overloads Function SYS_GetLangAbbr(ByVal Lang As Short) As String

        Select Case Lang

            Case IRobotLanguage.I_LANG_CHT

                SYS_GetLangAbbr = "CHT"

            Case IRobotLanguage.I_LANG_JPN

                SYS_GetLangAbbr = "JPN"

            Case IRobotLanguage.I_LANG_RUS

                SYS_GetLangAbbr = "RUS"

            Case IRobotLanguage.I_LANG_PLK

                SYS_GetLangAbbr = "PLK"

            Case IRobotLanguage.I_LANG_ITA

                SYS_GetLangAbbr = "ITA"

            Case IRobotLanguage.I_LANG_ESP

                SYS_GetLangAbbr = "ESP"

            Case IRobotLanguage.I_LANG_FRA

                SYS_GetLangAbbr = "FRA"

            Case IRobotLanguage.I_LANG_ENU

                SYS_GetLangAbbr = "ENU"

            Case Else

                SYS_GetLangAbbr = "ENU"

        End Select

    End Function

    ''' <summary>
    ''' Wires the parameter arrays to the controls and, on the first call only, connects to the
    ''' host, sets units, paths and catalogues, and resolves the help file.
    ''' </summary>
    Sub Init()
        currSect = ""
        expanded = False

        Dim i As Short

        '------
        Dim st As Integer
        st = ListBox2.ItemHeight
        ' Scales the owner-drawn item height by the vertical DPI factor; the product is converted
        ' back to Integer.
        st = st * ADSK.ScreenResolution.GetDpiFactor(ADSK.ScreenResolution.DIR.DIR_Y)
        ListBox2.ItemHeight = st
        '------------------------------------------------

        Ctrl(SectParameters.sectVPY, 0) = TextBoxVPY
        Ctrl(SectParameters.sectVY, 0) = TextBoxVY
        Ctrl(SectParameters.sectVPZ, 0) = TextBoxVPZ
        Ctrl(SectParameters.sectVZ, 0) = TextBoxVZ
        Ctrl(SectParameters.sectWX, 0) = TextBoxWX
        Ctrl(SectParameters.sectWY, 0) = TextBoxWY
        Ctrl(SectParameters.sectWZ, 0) = TextBoxWZ
        Ctrl(SectParameters.sectRA, 0) = TextBoxRA
        Ctrl(SectParameters.sectRI, 0) = TextBoxRI
        Ctrl(SectParameters.sectH, 0) = TextBoxH
        Ctrl(SectParameters.sectBF, 0) = TextBoxBF
        Ctrl(SectParameters.sectTF, 0) = TextBoxTF
        Ctrl(SectParameters.sectTW, 0) = TextBoxTW
        Ctrl(SectParameters.sectMASS, 0) = TextBoxMASS
        Ctrl(SectParameters.sectAX, 0) = TextBoxAX
        Ctrl(SectParameters.sectIX, 0) = TextBoxIX
        Ctrl(SectParameters.sectIY, 0) = TextBoxIY
        Ctrl(SectParameters.sectIZ, 0) = TextBoxIZ

        ' Unit labels go in column 1, at the same index as their value boxes.
        Ctrl(SectParameters.sectVPY, 1) = LabelUVPY
        Ctrl(SectParameters.sectVY, 1) = LabelUVY
        Ctrl(SectParameters.sectVPZ, 1) = LabelUVPZ
        Ctrl(SectParameters.sectVZ, 1) = LabelUVZ
        Ctrl(SectParameters.sectWX, 1) = LabelUWX
        Ctrl(SectParameters.sectWY, 1) = LabelUWY
        Ctrl(SectParameters.sectWZ, 1) = LabelUWZ
        Ctrl(SectParameters.sectRA, 1) = LabelURA
        Ctrl(SectParameters.sectRI, 1) = LabelURI
        Ctrl(SectParameters.sectH, 1) = LabelUH
        Ctrl(SectParameters.sectBF, 1) = LabelUBF
        Ctrl(SectParameters.sectTF, 1) = LabelUTF
        Ctrl(SectParameters.sectTW, 1) = LabelUTW
        Ctrl(SectParameters.sectMASS, 1) = LabelUMASS
        Ctrl(SectParameters.sectAX, 1) = LabelUAX
        Ctrl(SectParameters.sectIX, 1) = LabelUIX
        Ctrl(SectParameters.sectIY, 1) = LabelUIY
        Ctrl(SectParameters.sectIZ, 1) = LabelUIZ

        ' The host value read for each parameter; H reads the depth, D.
        vType(SectParameters.sectVPY) = IRobotBarSectionDataValue.I_BSDV_VPY
        vType(SectParameters.sectVY) = IRobotBarSectionDataValue.I_BSDV_VY
        vType(SectParameters.sectVPZ) = IRobotBarSectionDataValue.I_BSDV_VPZ
        vType(SectParameters.sectVZ) = IRobotBarSectionDataValue.I_BSDV_VZ
        vType(SectParameters.sectWX) = IRobotBarSectionDataValue.I_BSDV_WX
        vType(SectParameters.sectWY) = IRobotBarSectionDataValue.I_BSDV_WY
        vType(SectParameters.sectWZ) = IRobotBarSectionDataValue.I_BSDV_WZ
        vType(SectParameters.sectRA) = IRobotBarSectionDataValue.I_BSDV_RA
        vType(SectParameters.sectRI) = IRobotBarSectionDataValue.I_BSDV_RI
        vType(SectParameters.sectH) = IRobotBarSectionDataValue.I_BSDV_D
        vType(SectParameters.sectBF) = IRobotBarSectionDataValue.I_BSDV_BF
        vType(SectParameters.sectTF) = IRobotBarSectionDataValue.I_BSDV_TF
        vType(SectParameters.sectTW) = IRobotBarSectionDataValue.I_BSDV_TW
        vType(SectParameters.sectMASS) = IRobotBarSectionDataValue.I_BSDV_WEIGHT
        vType(SectParameters.sectAX) = IRobotBarSectionDataValue.I_BSDV_AX
        vType(SectParameters.sectIX) = IRobotBarSectionDataValue.I_BSDV_IX
        vType(SectParameters.sectIY) = IRobotBarSectionDataValue.I_BSDV_IY
        vType(SectParameters.sectIZ) = IRobotBarSectionDataValue.I_BSDV_IZ
        ' expanded is False here, so every value box starts disabled. The "[??]" units and
        ' coefficient 1 stay unless the host block below runs.
        For i = 0 To SectParameters.sectMax - 1
            Ctrl(i, 0).enabled = expanded
            coeff(i) = 1.0#
            unit(i) = "[??]"
        Next i

        UpdateDialog()

        ' Host-dependent setup runs only while robapp is unset, so a later Init keeps the earlier
        ' units and lists.
        If (robapp Is Nothing) Then
            robapp = Main.TheRobot.GetRobotApplication()


            RM_IsCOMWithSectionAlias = False
            ' Val reads only the leading number: "2010.5.4" gives 2010.5 and sets the flag, while
            ' "14.01.1234" gives 14.01 and does not.
            If (Val(robapp.ProgramVersion) > 19.0#) Then RM_IsCOMWithSectionAlias = True

            Dim robUnits As RobotUnitMngr = robapp.Project.Preferences.Units
            ' The length coefficient is shared by the 10 length parameters VPY, VY, VPZ, VZ, RA,
            ' RI, H, BF, TF and TW.
            coeff(SectParameters.sectVPY) = robUnits.GetCoeff(IRobotUnitType.I_UT_LENGTH)
            unit(SectParameters.sectVPY) = robUnits.Get(IRobotUnitType.I_UT_LENGTH).Name
            coeff(SectParameters.sectVY) = coeff(SectParameters.sectVPY)
            unit(SectParameters.sectVY) = unit(SectParameters.sectVPY)
            coeff(SectParameters.sectVPZ) = coeff(SectParameters.sectVPY)
            unit(SectParameters.sectVPZ) = unit(SectParameters.sectVPY)
            coeff(SectParameters.sectVZ) = coeff(SectParameters.sectVPY)
            unit(SectParameters.sectVZ) = unit(SectParameters.sectVPY)
            coeff(SectParameters.sectRA) = coeff(SectParameters.sectVPY)
            unit(SectParameters.sectRA) = unit(SectParameters.sectVPY)
            coeff(SectParameters.sectRI) = coeff(SectParameters.sectVPY)
            unit(SectParameters.sectRI) = unit(SectParameters.sectVPY)
            coeff(SectParameters.sectH) = coeff(SectParameters.sectVPY)
            unit(SectParameters.sectH) = unit(SectParameters.sectVPY)
            coeff(SectParameters.sectBF) = coeff(SectParameters.sectVPY)
            unit(SectParameters.sectBF) = unit(SectParameters.sectVPY)
            coeff(SectParameters.sectTF) = coeff(SectParameters.sectVPY)
            unit(SectParameters.sectTF) = unit(SectParameters.sectVPY)
            coeff(SectParameters.sectTW) = coeff(SectParameters.sectVPY)
            unit(SectParameters.sectTW) = unit(SectParameters.sectVPY)


            coeff(SectParameters.sectWY) = robUnits.GetCoeff(IRobotUnitType.I_UT_SECTION)
            unit(SectParameters.sectWY) = robUnits.Get(IRobotUnitType.I_UT_SECTION).Name

            ' Order matters. WX takes c cubed before WY is squared in place, and IX then squares
            ' the squared WY to get c to the fourth. Example: c 0.01 gives WX 1e-6, WY 1e-4 and IX
            ' 1e-8. The unit names are built in the same order, from the unsuffixed WY name.
            coeff(SectParameters.sectWX) = coeff(SectParameters.sectWY) * coeff(SectParameters.sectWY) * coeff(SectParameters.sectWY)
            coeff(SectParameters.sectWY) = coeff(SectParameters.sectWY) * coeff(SectParameters.sectWY)
            coeff(SectParameters.sectIX) = coeff(SectParameters.sectWY) * coeff(SectParameters.sectWY)
            unit(SectParameters.sectIX) = unit(SectParameters.sectWY) + "^4"
            unit(SectParameters.sectWX) = unit(SectParameters.sectWY) + "^3"
            unit(SectParameters.sectWY) = unit(SectParameters.sectWY) + "^2"

            ' WZ and AX share the squared coefficient of WY, and IY and IZ share the fourth power
            ' of IX.
            coeff(SectParameters.sectWZ) = coeff(SectParameters.sectWY)
            unit(SectParameters.sectWZ) = unit(SectParameters.sectWY)
            coeff(SectParameters.sectAX) = coeff(SectParameters.sectWY)
            unit(SectParameters.sectAX) = unit(SectParameters.sectWY)

            coeff(SectParameters.sectIY) = coeff(SectParameters.sectIX)
            unit(SectParameters.sectIY) = unit(SectParameters.sectIX)

            coeff(SectParameters.sectIZ) = coeff(SectParameters.sectIX)
            unit(SectParameters.sectIZ) = unit(SectParameters.sectIX)

            ' The mass coefficient is the mass coefficient divided by the force coefficient, shown
            ' as a mass/force unit.
            coeff(SectParameters.sectMASS) = robUnits.GetCoeff(IRobotUnitType.I_UT_MASS) _
            / robUnits.GetCoeff(IRobotUnitType.I_UT_FORCE)
            unit(SectParameters.sectMASS) = robUnits.Get(IRobotUnitType.I_UT_MASS).Name +
            "/" + robUnits.Get(IRobotUnitType.I_UT_FORCE).Name
            For i = 0 To SectParameters.sectMax - 1
                ' Every unit is wrapped in parentheses, so "m^2" becomes "(m^2)".
                unit(i) = "(" + unit(i) + ")"
            Next i


            '----------------
            Dim ProductverNo As String = ""
            Dim ProductPatchNo As String = ""

            Dim ProductCompilNo As Integer
            ' SysPath is set up from the version parts before the catalogues are filled, because
            ' setting catalogues.Text calls ChkCfg through it.
            setVerNo(ProductverNo, ProductPatchNo, ProductCompilNo)

            SysPath = New syspathsLib.Sysn
            SysPath.REP.InitProductByEnum(syspathsLib.SYSNProductEnum.kEngineering)

            SysPath.REP.SetRegistryPath(SysPath.REP.CreateProductAppRegPath(ProductverNo, "RSA", ""))
            SysPath.REP.InitProductVersion(ProductverNo, ProductverNo, ProductPatchNo, ProductCompilNo)
            SysPath.REP.Init()

            Dim i_base As Short
            Dim fam As String


            Dim robPrj As RobotProjectPreferences = robapp.Kernel.ProjectPreferences
            i_base = robPrj.SectionsActive.Count
            If (i_base > 0) Then
                For i = 1 To i_base
                    fam = robPrj.SectionsActive.Get(i)
                    catalogues.Items.Add(fam)
                Next i
                ' Setting Text to the first active catalogue fires catalogues_TextChanged, which
                ' loads its families and profiles.
                catalogues.Text = robPrj.SectionsActive.Get(1)
            End If

            ' Starts the selected list from the labels already in the project.
            sectColl = robapp.Project.Structure.Labels.GetAvailableNames(IRobotLabelType.I_LT_BAR_SECTION)
            fillSelectedSect()
        End If
        initOK = True

        Dim language As Short = Main.TheRobot.GetRobotPreferences().GetLanguage(RobotOM.IRobotLanguage.I_LANG_ENU)
        Dim sLCID As String
        sLCID = language
        sLCID = LTrim(sLCID)
        Dim se As String
        ' Pads the language number with zeros to three digits, for example 7 becomes "007", for
        ' the fallback .chm name.
        If Len(sLCID) < 3 Then sLCID = "0" + sLCID
        If Len(sLCID) < 3 Then sLCID = "0" + sLCID
        If Len(sLCID) < 3 Then sLCID = "0" + sLCID
        helpFile = Main.TheRobot.PathTo(IRobotDirectory.I_RD_ROBOT_BATCH)

        '------------
        se = SYS_GetLangAbbr(language)
        helpFile &= "WBH\\RSA\\"

        ' Uses the language's help folder only if it has an index.html; otherwise it falls back to
        ' ENU.
        Dim file As New System.IO.FileInfo(helpFile & se & "\\index.html")
        If file.Exists Then
            helpFile &= se
        Else
            se = SYS_GetLangAbbr(IRobotLanguage.I_LANG_ENU)
            helpFile &= se
        End If
        Dim man As ManageOnlineHelp = New ManageOnlineHelp()
        man.Init(False, helpFile)
        helpFile = man.getHelpFile("IDD_ROBOT_LT_SECT_DEFINITION")
        ' If no online topic is found, the fallback is "rbtsd" plus the padded number plus ".chm"
        ' in the batch folder.
        If (helpFile.Length = 0) Then
            helpFile = Main.TheRobot.PathTo(IRobotDirectory.I_RD_ROBOT_BATCH) & "rbtsd" & sLCID & ".chm"
        End If

        '---------------------------------------------------------------------
    End Sub

    Private Sub frmSectionLabelManager_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Me.Refresh()
        ' Each activation replaces Main.TheTimer with a new clRTimer at interval 100.
        Main.TheTimer = New clRTimer
        Main.TheTimer.interval = 100

    End Sub

    Private Sub UpdateDialog()
        ' The outline and values are only redrawn while the panel is shown.
        If (expanded) Then
            DrawSymb()
        End If
    End Sub

    Protected Sub Expand()

        ' Expand and Collapse change the form height by the group box height. They must alternate,
        ' or the form grows or shrinks twice; Load calls Collapse once to match the False value of
        ' expanded.
        Me.Height = Me.Height + gboxSectionProperties.Height

        gboxSectionProperties.Visible = True

    End Sub

    Protected Sub Collapse()
        gboxSectionProperties.Visible = False
        Me.Height = Me.Height - gboxSectionProperties.Height

    End Sub

    Private Sub Form_Initialize()

        Main.firstOnTimer = True

        initOK = False
    End Sub


	Private Sub Form_Terminate()
        robapp.Window.Activate()
    End Sub

    Private Sub frmSectionLabelManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Collapse()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        Dim labels As RobotLabelServer = robapp.Project.Structure.Labels
        btnRemove.Enabled = False
        Dim i_sect As Integer = 0
        For i_sect = 0 To ListBox2.SelectedItems.Count - 1
            Dim sect_name As String = ListBox2.SelectedItems(i_sect).ToString
            ' Remove is enabled if at least one selected label is unused, since deleteSect skips
            ' used ones anyway.
            btnRemove.Enabled = btnRemove.Enabled Or Not labels.IsUsed(IRobotLabelType.I_LT_BAR_SECTION, sect_name)
        Next

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        expanded = Not expanded

        If (expanded) Then
            Expand()
        Else
            Collapse()
        End If

        UpdateDialog()
    End Sub

    Private Sub ListBox2_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ListBox2.DrawItem
        e.DrawBackground()

        Dim Mybrush As Brush = Brushes.Black

        ' Errors are skipped statement by statement, so a failed lookup still draws the item in
        ' black.
        On Error Resume Next
        Dim labels As RobotLabelServer = robapp.Project.Structure.Labels
        Dim sect_name As String = ListBox2.Items(e.Index)
        ' Labels that a bar uses are drawn in red, marking the ones Remove will keep.
        If labels.IsUsed(IRobotLabelType.I_LT_BAR_SECTION, sect_name) Then
            Mybrush = Brushes.Red
        End If

        e.Graphics.DrawString(ListBox2.Items(e.Index).ToString, e.Font, Mybrush, e.Bounds, StringFormat.GenericDefault)
        e.DrawFocusRectangle()
    End Sub
End Class
