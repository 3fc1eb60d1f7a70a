' Rewrites stored and configured text into the form produced by StandardText, covering the account
' tables, the application configuration, MelliCards rows and users. Each database routine opens
' its own connection, loads whole tables into a new typed dataset, changes only the columns whose
' normalized value differs, and writes the changed rows back through data adapters. Each one
' closes its connection in a Finally block. Every call reads
' SharedData.AppConfig.Global.ChangeDigitShapes, and in AccStandardTexts a False setting also
' sends each result through ReversNumFromStandardText. Nothing shown ties the four shared routines
' together, so they can be called independently.
Imports System.Data.SqlClient
Imports DorraTia
Imports AccWinData.dsAccounts
Imports AccWin.AccTools
Imports AccWinData
Imports AccWin.AccTools.PublicValues

Partial Public Class SellFactor
    Implements IDisposable

    ''' <summary>
    ''' Normalizes the name, address, phone, code, title and description columns of six account
    ''' tables and saves the changes through the shared adapters in SharedData. Rows are loaded with
    ''' OverwriteChanges, so they start out Unchanged. A column is assigned only when its normalized
    ''' text differs, so the later Update calls send statements only for rows that really changed.
    ''' No transaction wraps the work, so if one Update fails, the tables updated before it stay
    ''' updated.
    ''' </summary>
    Public Shared Sub AccStandardTexts()
        Dim dsN As New dsAccounts
        Dim cn As SqlConnection = PublicValues.GetConnection(240)
        Using cm As New SqlCommand(String.Empty, cn)
            ' The command timeout takes the value set for the connection instead of the SqlCommand
            ' default.
            cm.CommandTimeout = cm.Connection.ConnectionTimeout
            cn.Open()
            Try
                ' Constraint checking is turned off so the tables can be filled one at a time with
                ' SELECT * without key or relation checks failing between loads. It is never
                ' switched back on here.
                dsN.EnforceConstraints = False
                ' NOLOCK reads do not wait on locks held by other transactions, so rows being
                ' changed elsewhere may be read uncommitted.
                cm.CommandText = "SELECT * FROM AccTotal WITH (NOLOCK) ORDER BY ID"
                dsN.AccTotal.Load(cm.ExecuteReader, LoadOption.OverwriteChanges)
                cm.CommandText = "SELECT * FROM AccControl WITH (NOLOCK) ORDER BY ID"
                dsN.AccControl.Load(cm.ExecuteReader, LoadOption.OverwriteChanges)
                cm.CommandText = "SELECT * FROM AccDetail WITH (NOLOCK) ORDER BY ID"
                dsN.AccDetail.Load(cm.ExecuteReader, LoadOption.OverwriteChanges)
                cm.CommandText = "SELECT * FROM AccCommittee WITH (NOLOCK) ORDER BY ID"
                dsN.AccCommittee.Load(cm.ExecuteReader, LoadOption.OverwriteChanges)
                cm.CommandText = "SELECT * FROM AccPersonInfo WITH (NOLOCK) ORDER BY ID"
                dsN.AccPersonInfo.Load(cm.ExecuteReader, LoadOption.OverwriteChanges)
                cm.CommandText = "SELECT * FROM AccWarehouseInfo WITH (NOLOCK) ORDER BY ID"
                dsN.AccWarehouseInfo.Load(cm.ExecuteReader, LoadOption.OverwriteChanges)

                ' Tn holds the normalized value of one column at a time and is reused in every
                ' loop below.
                Dim Tn As String
                ' Each of the eight text columns goes through the same three steps. It is
                ' normalized with StandardText, passed through ReversNumFromStandardText only when
                ' ChangeDigitShapes is False, and assigned only if the result differs. An equal
                ' value is left unassigned, which keeps the row Unchanged so the adapter skips it.
                For Each AccPersonInfoRow In dsN.AccPersonInfo
                    Tn = StandardText(AccPersonInfoRow.Name, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If AccPersonInfoRow.Name <> Tn Then
                        AccPersonInfoRow.Name = Tn
                    End If
                    Tn = StandardText(AccPersonInfoRow.Address, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If AccPersonInfoRow.Address <> Tn Then
                        AccPersonInfoRow.Address = Tn
                    End If
                    Tn = StandardText(AccPersonInfoRow.Tel1, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If AccPersonInfoRow.Tel1 <> Tn Then
                        AccPersonInfoRow.Tel1 = Tn
                    End If
                    Tn = StandardText(AccPersonInfoRow.Tel2, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If AccPersonInfoRow.Tel2 <> Tn Then
                        AccPersonInfoRow.Tel2 = Tn
                    End If
                    Tn = StandardText(AccPersonInfoRow.Mobile, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If AccPersonInfoRow.Mobile <> Tn Then
                        AccPersonInfoRow.Mobile = Tn
                    End If
                    Tn = StandardText(AccPersonInfoRow.FinancialCode, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If AccPersonInfoRow.FinancialCode <> Tn Then
                        AccPersonInfoRow.FinancialCode = Tn
                    End If
                    Tn = StandardText(AccPersonInfoRow.Fax, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If AccPersonInfoRow.Fax <> Tn Then
                        AccPersonInfoRow.Fax = Tn
                    End If
                    Tn = StandardText(AccPersonInfoRow.Description, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If AccPersonInfoRow.Description <> Tn Then
                        AccPersonInfoRow.Description = Tn
                    End If
                Next
                ' Warehouse rows use the same pattern for their two columns and have no derived
                ' column to maintain.
                For Each accWarehouseInfoRow In dsN.AccWarehouseInfo
                    Tn = StandardText(accWarehouseInfoRow.Name, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accWarehouseInfoRow.Name <> Tn Then
                        accWarehouseInfoRow.Name = Tn
                    End If
                    Tn = StandardText(accWarehouseInfoRow.Description, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accWarehouseInfoRow.Description <> Tn Then
                        accWarehouseInfoRow.Description = Tn
                    End If
                Next
                ' Committee rows are handled like warehouse rows, with Title in place of Name.
                For Each accCommitteeRow In dsN.AccCommittee
                    Tn = StandardText(accCommitteeRow.Title, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accCommitteeRow.Title <> Tn Then
                        accCommitteeRow.Title = Tn
                    End If
                    Tn = StandardText(accCommitteeRow.Description, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accCommitteeRow.Description <> Tn Then
                        accCommitteeRow.Description = Tn
                    End If
                Next
                ' AccTotal, AccControl and AccDetail also keep TitleNoSpace. It is recomputed with
                ' RemoveSpace only when Title itself changes, so a row whose Title is already
                ' normal keeps its stored TitleNoSpace unchanged.
                For Each accTotalRow In dsN.AccTotal
                    Tn = StandardText(accTotalRow.Title, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accTotalRow.Title <> Tn Then
                        accTotalRow.Title = Tn
                        accTotalRow.TitleNoSpace = RemoveSpace(Tn)
                    End If
                    Tn = StandardText(accTotalRow.Description, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accTotalRow.Description <> Tn Then
                        accTotalRow.Description = Tn
                    End If
                Next
                ' A changed AccControl title is checked against the titles already in the
                ' in-memory table. That table includes titles renamed earlier in this same loop,
                ' because those assignments are visible to Select at once.
                For Each accControlRow In dsN.AccControl
                    Tn = StandardText(accControlRow.Title, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accControlRow.Title <> Tn Then
                        ' Single quotes are doubled because the title is placed inside a DataTable
                        ' filter expression, so A'B becomes Title='A''B'. The title gets an X
                        ' suffix when two or more rows already carry it, or when exactly one does
                        ' and that row has another ID. For example, the current row has ID 3 and
                        ' normalizes to Cash while row 7 already has Title Cash: one match is
                        ' found, 7 is not 3, and Tn becomes CashX.
                        If dsN.AccControl.Select("Title='" & Tn.Replace("'", "''") & "'").Length > 1 OrElse
                                (dsN.AccControl.Select("Title='" & Tn.Replace("'", "''") & "'").Length = 1 AndAlso
                                     accControlRow.ID <> dsN.AccControl.Select("Title='" & Tn.Replace("'", "''") & "'")(0)("ID")) Then
                            Tn &= "X"
                        End If

                        accControlRow.Title = Tn
                        ' TitleNoSpace is derived from the final title, so it includes the X
                        ' suffix when one was added.
                        accControlRow.TitleNoSpace = RemoveSpace(Tn)

                    End If
                    ' The description is normalized after the title and gets no uniqueness check.
                    Tn = StandardText(accControlRow.Description, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accControlRow.Description <> Tn Then
                        accControlRow.Description = Tn
                    End If
                Next
                For Each accDetailRow In dsN.AccDetail
                    Tn = StandardText(accDetailRow.Title, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accDetailRow.Title <> Tn Then
                        accDetailRow.Title = Tn
                        accDetailRow.TitleNoSpace = RemoveSpace(Tn)
                    End If
                    Tn = StandardText(accDetailRow.Description, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If Not SharedData.AppConfig.Global.ChangeDigitShapes Then
                        Tn = ReversNumFromStandardText(Tn)
                    End If
                    If accDetailRow.Description <> Tn Then
                        accDetailRow.Description = Tn
                    End If
                Next
                ' Each shared adapter has its transaction set to Nothing and its connection set to
                ' cn through these helpers before any Update. Its commands therefore run on this
                ' open connection rather than inside a transaction from earlier work.
                Common.SetDataAdapterTransaction(SharedData.daTotal, Nothing)
                SharedData.SetConnection(SharedData.daTotal, cn)
                Common.SetDataAdapterTransaction(SharedData.daControl, Nothing)
                SharedData.SetConnection(SharedData.daControl, cn)
                Common.SetDataAdapterTransaction(SharedData.daDetail, Nothing)
                SharedData.SetConnection(SharedData.daDetail, cn)
                Common.SetDataAdapterTransaction(SharedData.daCommittee, Nothing)
                SharedData.SetConnection(SharedData.daCommittee, cn)
                Common.SetDataAdapterTransaction(SharedData.daPersonInfo, Nothing)
                SharedData.SetConnection(SharedData.daPersonInfo, cn)
                Common.SetDataAdapterTransaction(SharedData.daWarehouseInfo, Nothing)
                SharedData.SetConnection(SharedData.daWarehouseInfo, cn)

                ' The tables are saved in the order totals, controls, details, committees,
                ' persons, warehouses. Each call sends only the rows whose state is Modified after
                ' the loops above.
                SharedData.daTotal.Update(dsN.AccTotal)
                SharedData.daControl.Update(dsN.AccControl)
                SharedData.daDetail.Update(dsN.AccDetail)
                SharedData.daCommittee.Update(dsN.AccCommittee)
                SharedData.daPersonInfo.Update(dsN.AccPersonInfo)
                SharedData.daWarehouseInfo.Update(dsN.AccWarehouseInfo)
            Finally
                cn.Close()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Normalizes the text settings in SharedData.AppConfig for invoices, the company sell settings
    ''' and warehouse signatures, then saves them with Save(0). Unlike AccStandardTexts, every value
    ''' is reassigned whether or not it changed, and no ReversNumFromStandardText step is applied.
    ''' The ChangeDigitShapes flag therefore affects the result only through StandardText.
    ''' </summary>
    Public Shared Sub ConfigStandardTexts()
        With SharedData.AppConfig.Factor
            .BuyerSign = StandardText(.BuyerSign, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .FactorDiscription = StandardText(.FactorDiscription, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .FactorName = StandardText(.FactorName, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .PishDiscription = StandardText(.PishDiscription, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .ReturnDiscription = StandardText(.ReturnDiscription, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .PishFactorName = StandardText(.PishFactorName, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .FactorReturnName = StandardText(.FactorReturnName, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .FactorGheiRasmiName = StandardText(.FactorGheiRasmiName, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .BuyerEmailName = StandardText(.BuyerEmailName, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .BuyerSiteName = StandardText(.BuyerSiteName, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .SellerEmailName = StandardText(.SellerEmailName, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .SellerSiteName = StandardText(.SellerSiteName, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .SellerName = StandardText(.SellerName, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .SellerSign = StandardText(.SellerSign, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .ZowjText = StandardText(.ZowjText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DimentionText = StandardText(.DimentionText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .MainUnitText = StandardText(.MainUnitText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .WidthText = StandardText(.WidthText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .HeightText = StandardText(.HeightText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .LenghtText = StandardText(.LenghtText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .ValueText = StandardText(.ValueText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .TitleText = StandardText(.TitleText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .QRCode = StandardText(.QRCode, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DetailText = StandardText(.DetailText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .SumBuyerText = StandardText(.SumBuyerText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DiscontText = StandardText(.DiscontText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .HamlText = StandardText(.HamlText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .MaliatText = StandardText(.MaliatText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .PrePayText = StandardText(.PrePayText, , SharedData.AppConfig.Global.ChangeDigitShapes)
        End With
        With SharedData.AppConfig.Company
            ' PriceUnit is the one value normalized without the ChangeDigitShapes argument, so
            ' StandardText's default for that parameter applies to it.
            .PriceUnit = StandardText(.PriceUnit)
        End With
        With SharedData.AppConfig.Company.SellFactor
            .UnitAbr = StandardText(.UnitAbr, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescBuy = StandardText(.DescBuy, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescSell = StandardText(.DescSell, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescSood = StandardText(.DescSood, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescZian = StandardText(.DescZian, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescHaml = StandardText(.DescHaml, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescChapper = StandardText(.DescChapper, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescBuyMain = StandardText(.DescBuyMain, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescSellMain = StandardText(.DescSellMain, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescSoodMain = StandardText(.DescSoodMain, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DescZianMain = StandardText(.DescZianMain, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .SMSOrder2BuyerText = StandardText(.SMSOrder2BuyerText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .SMSTruck2BuyerText = StandardText(.SMSTruck2BuyerText, , SharedData.AppConfig.Global.ChangeDigitShapes)
        End With
        With SharedData.AppConfig.Warehouse
            .SignName1 = StandardText(.SignName1, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .SignName2 = StandardText(.SignName2, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .SignName3 = StandardText(.SignName3, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DetailInText = StandardText(.DetailInText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .DetailOutText = StandardText(.DetailOutText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .TotalInText = StandardText(.TotalInText, , SharedData.AppConfig.Global.ChangeDigitShapes)
            .TotalOutText = StandardText(.TotalOutText, , SharedData.AppConfig.Global.ChangeDigitShapes)
        End With
        ' Saving happens only after all groups are rewritten. If StandardText throws partway
        ' through, the settings already processed are changed in memory but not saved.
        SharedData.AppConfig.Save(0)
    End Sub
    ''' <summary>
    ''' Normalizes Name and NameNoSpace in every MelliCards row using StandardText and the
    ''' ChangeDigitShapes flag. Unlike AccStandardTexts, it has no ReversNumFromStandardText step,
    ''' and the compared and stored value is StandardText's output as is.
    ''' </summary>
    Public Shared Sub AppStandardTexts()
        Dim dsN As New dsApplication
        Dim cn As SqlConnection = PublicValues.GetConnection(240)
        Using cm As New SqlCommand(String.Empty, cn)
            cm.CommandTimeout = cm.Connection.ConnectionTimeout
            cn.Open()
            Try
                dsN.EnforceConstraints = False
                cm.CommandText = "SELECT * FROM MelliCards WITH (NOLOCK) ORDER BY ID"
                dsN.MelliCards.Load(cm.ExecuteReader, LoadOption.OverwriteChanges)
                Dim Tn As String
                For Each rowMelliCard In dsN.MelliCards
                    Tn = StandardText(rowMelliCard.Name, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If rowMelliCard.Name <> Tn Then
                        rowMelliCard.Name = Tn
                    End If
                    ' NameNoSpace is normalized on its own rather than rebuilt from the new Name,
                    ' so its spacing depends only on what StandardText does to it.
                    Tn = StandardText(rowMelliCard.NameNoSpace, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If rowMelliCard.NameNoSpace <> Tn Then
                        rowMelliCard.NameNoSpace = Tn
                    End If
                Next
                ' SqlCommandBuilder derives the UPDATE command from this SELECT, which requires
                ' the key column to come back in its result. Only the rows changed in the loop
                ' above are sent.
                Using da As New SqlDataAdapter("SELECT * FROM MelliCards", cn)
                    Using cb As New SqlCommandBuilder(da)
                        da.Update(dsN.MelliCards)
                    End Using
                End Using

            Finally
                cn.Close()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Normalizes Name, Family and UserName in every SecUser row, without the reverse digit step.
    ''' Changed rows are saved through an adapter whose commands are built on the same open
    ''' connection.
    ''' </summary>
    Public Shared Sub UserStandardTexts()
        Dim dsN As New dsUser
        Dim cn As SqlConnection = PublicValues.GetConnection(240)
        Using cm As New SqlCommand(String.Empty, cn)
            cm.CommandTimeout = cm.Connection.ConnectionTimeout
            cn.Open()
            Try
                dsN.EnforceConstraints = False
                cm.CommandText = "SELECT * FROM SecUser WITH (NOLOCK) ORDER BY ID"
                dsN.SecUser.Load(cm.ExecuteReader, LoadOption.OverwriteChanges)
                Dim Tn As String
                For Each rowSecUser In dsN.SecUser
                    Tn = StandardText(rowSecUser.Name, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If rowSecUser.Name <> Tn Then
                        rowSecUser.Name = Tn
                    End If
                    Tn = StandardText(rowSecUser.Family, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If rowSecUser.Family <> Tn Then
                        rowSecUser.Family = Tn
                    End If
                    ' UserName goes through the same normalization as the other two columns, so
                    ' the stored value in SecUser is itself replaced whenever StandardText alters
                    ' it.
                    Tn = StandardText(rowSecUser.UserName, , SharedData.AppConfig.Global.ChangeDigitShapes)
                    If rowSecUser.UserName <> Tn Then
                        rowSecUser.UserName = Tn
                    End If
                Next
                ' The builder again derives the UPDATE command from this SELECT. With the
                ' adapter's default batch size, each changed row is written as its own statement,
                ' and no transaction surrounds them.
                Using da As New SqlDataAdapter("SELECT * FROM SecUser", cn)
                    Using cb As New SqlCommandBuilder(da)
                        da.Update(dsN.SecUser)
                    End Using
                End Using
            Finally
                ' The connection is closed whether the load, the loop or the Update succeeded or
                ' threw.
                cn.Close()
            End Try
        End Using
    End Sub
End Class
