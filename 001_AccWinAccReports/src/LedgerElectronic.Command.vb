' Builds the SQL text that daDocumentGoods uses to read AccDocumentGoodsPhase2, choosing a
' grouping from the index picked in cbBriefByDate. The grouped modes sum Debit and Credit per date
' bucket, give rows with nonzero Debit and rows with zero Debit separate result rows, and number
' the buckets with DENSE_RANK from a start value. That start value comes from txtDocStart. When
' txtDocStart is 0, it is found by counting buckets among the rows that match FilterBefore, so the
' numbering carries on from the earlier rows. Any other index gives plain per-document rows with
' no new numbering. The method only sets CommandText.
Imports AccData.DataSourses
Imports AccTools
Imports DorraTia.TableField
Imports DorraTia

Imports DorraTia.TableField.PredefinedFields
Imports AccData
Imports Telerik.WinControls
Partial Public Class LedgerElectronic
    Inherits AccTools.BaseFormRad

    ''' <summary>
    ''' FilterFull and FilterBefore are pasted raw after "and", so each must be a complete SQL
    ''' boolean condition. Fields is pasted into both the select list and the group by, so it must
    ''' be a comma-separated list of plain, ungrouped-safe columns that appear identically in both
    ''' places. None of these three is escaped. Only the common description is made into a literal,
    ''' by trimming it and doubling its single quotes. For example, O'Neil becomes 'O''Neil'.
    ''' </summary>
    Private Sub SetCommandStr(FilterFull As String, FilterBefore As String, Fields As String)
        ' As a Static local, this object is created on the first call and then reused on later
        ' calls. Its members are compared directly with SelectedIndex, so each member's value must
        ' equal the position of the matching item in cbBriefByDate.
        Static DateTypes As New SelectSellFactorMeanDateType
        ' Every numbered branch first writes a DECLARE and SET for @StartNum, then appends the
        ' main select. The SQL batch must keep that order, because the appended select reads
        ' @StartNum.
        Select Case cbBriefByDate.SelectedIndex
            ' Rows here are grouped by DocDate, DocDatePer, Fields and Flags, but ranked by
            ' DocDate alone. As a result, all rows on one date share a number even when Fields or
            ' Flags split them into several rows.
            Case DateTypes.WeekDate
                ' A start of 0 means "continue after the earlier rows", not "begin at zero".
                If txtDocStart.Value = 0 Then
                    ' The highest DENSE_RANK over DocDate equals the number of distinct dates
                    ' among the FilterBefore rows. Coalesce turns an empty result into 0. For
                    ' example, earlier rows on 3 distinct dates set @StartNum to 3, so the first
                    ' shown date is numbered 4. The assignment with = replaces whatever text an
                    ' earlier call left behind.
                    daDocumentGoods.SelectCommand.CommandText = String.Format("
                        DECLARE @StartNum as Int
                        SET @StartNum=0
                        Select @StartNum=Coalesce(MAX(Number),0) from (
                        Select DENSE_RANK() over (Order By DocDate) as Number from (
                        SELECT   DocDate
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and {0}
                        group by DocDate, DocDatePer, {1}, Flags
                        union All
                        SELECT   DocDate
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and {2}
                        group by DocDate, DocDatePer, {3}, Flags
                        ) t
                        )tt
                        ", FilterBefore, Fields, FilterBefore, Fields)
                Else
                    ' The typed start value is formatted straight into the SET, and FilterBefore
                    ' is not used on this path.
                    daDocumentGoods.SelectCommand.CommandText = String.Format("
                   DECLARE @StartNum as Int
                        SET @StartNum={0}
                    ", txtDocStart.Value)
                End If
                ' DENSE_RANK starts at 1, so the first row gets @StartNum+1. For example, a start
                ' of 100 numbers the rows 101, 102 and so on. Rows with the same DocDate
                ' share a number, and the numbers have no gaps.
                daDocumentGoods.SelectCommand.CommandText &= String.Format("Select @StartNum+DENSE_RANK() over (Order By DocDate) as Number, * from (
                        SELECT MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{0}' As Description, 0 AS Selected, DocDatePer, {1}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and {2} 
                        group by DocDate, DocDatePer, {3}, Flags
                        union All
                        SELECT MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{4}' As Description, 0 AS Selected, DocDatePer, {5}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and {6} 
                        group by DocDate, DocDatePer, {7}, Flags
                        ) t", txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields)
            ' Only rows with Flags 1, 2 or 3 reach the result. Rows with Flags 2 or 3 are bucketed
            ' by their own DocDate. Rows with Flags 1 are folded onto the date returned by
            ' dbo.GetWeekStartSaturday, and that date becomes both the bucket's DocDate and its
            ' ranking key.
            Case DateTypes.PersianDateType
                ' The automatic start is used only when the box holds 0, the same as in the other
                ' numbered modes.
                If txtDocStart.Value = 0 Then
                    ' The six branches here mirror the six branches of the main select, with the
                    ' same Flags split and the same bucket expressions. That keeps the count of
                    ' distinct dates consistent with how the main query ranks. Changing one
                    ' without the other makes the numbers skip or overlap. A Flags 1 week start
                    ' that falls on the same date as a Flags 2 or 3 row is counted only once.
                    daDocumentGoods.SelectCommand.CommandText = String.Format("
                        DECLARE @StartNum as Int
                        SET @StartNum=0
                        Select @StartNum=Coalesce(MAX(Number),0) from (
                        Select DENSE_RANK() over (Order By DocDate) as Number from (
                        SELECT DocDate
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 2 and {0} 
                        group by DocDate, {1}
                        union All
                        SELECT DocDate
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 2 and {2} 
                        group by DocDate, {3}
                        union All
                        SELECT dbo.GetWeekStartSaturday(DocDate) as DocDate
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 1 and {4}
                        group by dbo.GetWeekStartSaturday(DocDate), {5}
                        union All
                        SELECT dbo.GetWeekStartSaturday(DocDate) DocDate
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 1 and {6}
                        group by dbo.GetWeekStartSaturday(DocDate), {7}
                        union All
                        SELECT DocDate
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 3 and {8} 
                        group by DocDate, {9}
                        union All
                        SELECT DocDate
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 3 and {10} 
                        group by DocDate, {11}
                        ) t
                        )tt

                                                ", FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields)
                Else
                    ' The explicit start replaces the counting batch, so the ranking below begins
                    ' directly after the typed value.
                    daDocumentGoods.SelectCommand.CommandText = String.Format("
                   DECLARE @StartNum as Int
                        SET @StartNum={0}
                    ", txtDocStart.Value)
                End If
                ' DocDatePer is recomputed with dbo.FARSI_DATE2 from the bucket date rather than
                ' taken from the table. It is not in the group by, so the stored column could not
                ' be selected here. Because the ranking is by DocDate, a Flags 1 week bucket and a
                ' Flags 2 or 3 row on the same date get the same number.
                daDocumentGoods.SelectCommand.CommandText &= String.Format("Select @StartNum+DENSE_RANK() over (Order By DocDate) as Number, * from (
                        SELECT MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{0}' As Description, 0 AS Selected, dbo.FARSI_DATE2(DocDate) as DocDatePer, {1}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 2 and {2} 
                        group by DocDate, {3}
                        union All
                        SELECT MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{4}' As Description, 0 AS Selected, dbo.FARSI_DATE2(DocDate) as DocDatePer, {5}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 2 and {6} 
                        group by DocDate, {7}
                        union All
                        SELECT MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, dbo.GetWeekStartSaturday(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{8}' As Description, 0 AS Selected, dbo.FARSI_DATE2(dbo.GetWeekStartSaturday(DocDate)) as DocDatePer, {9}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 1 and {10} 
                        group by dbo.GetWeekStartSaturday(DocDate), {11}
                        union All
                        SELECT MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, dbo.GetWeekStartSaturday(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{12}' As Description, 0 AS Selected, dbo.FARSI_DATE2(dbo.GetWeekStartSaturday(DocDate)) as DocDatePer, {13}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 1 and {14} 
                        group by dbo.GetWeekStartSaturday(DocDate), {15}
                        union All
                        SELECT MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{16}' As Description, 0 AS Selected, dbo.FARSI_DATE2(DocDate) as DocDatePer, {17}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 3 and {18} 
                        group by DocDate, {19}
                        union All
                        SELECT MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{20}' As Description, 0 AS Selected, dbo.FARSI_DATE2(DocDate) as DocDatePer, {21}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 3 and {22} 
                        group by DocDate, {23}
                        ) t", txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields)
            ' Rows with Flags 2 or 3 are grouped by Fields only. Each field combination therefore
            ' collapses to one row across the whole filtered range, dated by its latest DocDate.
            ' Rows with Flags 1 are grouped per dbo.FARSI_DATE_MON(DocDate) bucket. Min(Flags)
            ' just returns the branch's single Flags value.
            Case DateTypes.YearMonth
                ' A 0 start asks for the count of earlier buckets, built with the same six-way
                ' grouping as the main query.
                If txtDocStart.Value = 0 Then
                    ' This count orders Flags ascending, while the main select orders Flags
                    ' descending. The highest DENSE_RANK is the number of distinct (DocDatePer,
                    ' Flags) pairs in either order, so the direction does not change @StartNum.
                    daDocumentGoods.SelectCommand.CommandText = String.Format("
                        DECLARE @StartNum as Int
                        SET @StartNum=0
                        Select @StartNum=Coalesce(MAX(Number),0) from (
                        Select DENSE_RANK() over (Order By DocDatePer, Flags) as Number from (
                        SELECT Min(Flags) as Flags, Max(DocDate) DocDate, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 2 and {0}
                        group by {1}
                        union All
                        SELECT Min(Flags) as Flags, Max(DocDate) DocDate, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 2 and {2}
                        group by {3}
                        UNION ALL
                        SELECT Min(Flags) as Flags, Max(DocDate) DocDate, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 1 and {4}
                        group by dbo.FARSI_DATE_MON(DocDate), {5}
                        union All
                        SELECT Min(Flags) as Flags, Max(DocDate) DocDate, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 1 and {6}
                        group by dbo.FARSI_DATE_MON(DocDate), {7}
                        UNION ALL
                        SELECT Min(Flags) as Flags, MAX(DocDate) DocDate, dbo.FARSI_DATE2(MAX(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 3 and {8}
                        group by {9}
                        union All
                        SELECT Min(Flags) as Flags, MAX(DocDate) DocDate, dbo.FARSI_DATE2(MAX(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 3 and {10}
                        group by {11}

                        ) t
                        )tt
                        ", FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields)
                Else
                    ' The explicit start skips the FilterBefore count completely.
                    daDocumentGoods.SelectCommand.CommandText = String.Format("
                   DECLARE @StartNum as Int
                        SET @StartNum={0}
                    ", txtDocStart.Value)
                End If
                ' The ranking is by DocDatePer, then by Flags descending. Buckets with the same
                ' DocDatePer but different Flags get consecutive numbers, with Flags 3 before 2
                ' before 1. For example, with @StartNum 10, a DocDatePer that has a Flags 3 bucket
                ' and a Flags 1 bucket numbers them 11 and 12. The nonzero-Debit and zero-Debit
                ' rows of one bucket share a number. The order follows whatever dbo.FARSI_DATE2
                ' returns for Max(DocDate).
                daDocumentGoods.SelectCommand.CommandText &= String.Format("Select @StartNum+DENSE_RANK() over (Order By DocDatePer, Flags desc) as Number, * from (
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, Max(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{0}' As Description, 0 AS Selected, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer, {1}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 2 and {2} 
                        group by {3}
                        union all
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, Max(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{4}' As Description, 0 AS Selected, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer, {5}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 2 and {6} 
                        group by {7}
                        union all
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, Max(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{8}' As Description, 0 AS Selected, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer, {9}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 1 and {10} 
                        group by dbo.FARSI_DATE_MON(DocDate), {11}
                        union all
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, Max(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{12}' As Description, 0 AS Selected, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer, {13}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 1 and {14} 
                        group by dbo.FARSI_DATE_MON(DocDate), {15}
                        union all
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, MAX(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{16}' As Description, 0 AS Selected, dbo.FARSI_DATE2(MAX(DocDate)) as DocDatePer, {17}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 3 and {18} 
                        group by {19}
                        union All
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, MAX(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{20}' As Description, 0 AS Selected, dbo.FARSI_DATE2(MAX(DocDate)) as DocDatePer, {21}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 3 and {22} 
                        group by {23}
                        ) t", txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim.Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields)
            ' This mode matches the YearMonth branch except that rows with Flags 1 are bucketed by
            ' dbo.GetPersianSeason(DocDate) instead of dbo.FARSI_DATE_MON.
            Case DateTypes.SeasonYear
                ' When the start is 0, earlier season buckets are counted so that the numbering
                ' continues after them.
                If txtDocStart.Value = 0 Then
                    ' The grouping here must stay in step with the main select below, which uses
                    ' the same GetPersianSeason buckets and the same Flags split. Otherwise the
                    ' start no longer matches the number of earlier buckets.
                    daDocumentGoods.SelectCommand.CommandText = String.Format("
                        DECLARE @StartNum as Int
                        SET @StartNum=0
                        Select @StartNum=Coalesce(MAX(Number),0) from (
                        Select DENSE_RANK() over (Order By DocDatePer, Flags) as Number from (
                        SELECT Min(Flags) as Flags, Max(DocDate) DocDate, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 2 and {0}
                        group by {1}
                        union All
                        SELECT Min(Flags) as Flags, Max(DocDate) DocDate, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 2 and {2}
                        group by {3}
                        UNION ALL
                        SELECT Min(Flags) as Flags, Max(DocDate) DocDate, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 1 and {4}
                        group by dbo.GetPersianSeason(DocDate), {5}
                        union All
                        SELECT Min(Flags) as Flags, Max(DocDate) DocDate, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 1 and {6}
                        group by dbo.GetPersianSeason(DocDate), {7}
                        UNION ALL
                        SELECT Min(Flags) as Flags, MAX(DocDate) DocDate, dbo.FARSI_DATE2(MAX(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 3 and {8}
                        group by {9}
                        union All
                        SELECT Min(Flags) as Flags, MAX(DocDate) DocDate, dbo.FARSI_DATE2(MAX(DocDate)) as DocDatePer
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 3 and {10}
                        group by {11}

                        ) t
                        )tt

                                                ", FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields, FilterBefore, Fields)
                Else
                    ' A nonzero start is used as typed, and FilterBefore is ignored.
                    daDocumentGoods.SelectCommand.CommandText = String.Format("
                   DECLARE @StartNum as Int
                        SET @StartNum={0}
                    ", txtDocStart.Value)
                End If
                ' The numbering works as in YearMonth: buckets are ordered by DocDatePer, then by
                ' Flags descending. A Flags 2 or 3 row still stands for its whole field
                ' combination, dated by its latest DocDate.
                daDocumentGoods.SelectCommand.CommandText &= String.Format("Select @StartNum+DENSE_RANK() over (Order By DocDatePer, Flags desc) as Number, * from (
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, Max(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{0}' As Description, 0 AS Selected, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer, {1}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 2 and {2} 
                        group by {3}
                        union all
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, Max(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{4}' As Description, 0 AS Selected, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer, {5}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 2 and {6} 
                        group by {7}
                        union all
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, Max(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{8}' As Description, 0 AS Selected, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer, {9}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 1 and {10} 
                        group by dbo.GetPersianSeason(DocDate), {11}
                        union all
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, Max(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{12}' As Description, 0 AS Selected, dbo.FARSI_DATE2(Max(DocDate)) as DocDatePer, {13}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 1 and {14} 
                        group by dbo.GetPersianSeason(DocDate), {15}
                        union all
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, MAX(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{16}' As Description, 0 AS Selected, dbo.FARSI_DATE2(MAX(DocDate)) as DocDatePer, {17}
                        FROM AccDocumentGoodsPhase2 Where Debit<>0 and Flags = 3 and {18} 
                        group by {19}
                        union All
                        SELECT Min(Flags) as Flags, MIN(ID) as ID, Min(Number) as Num, MIN(ItemID) as ItemID, MAX(DocDate) as DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{20}' As Description, 0 AS Selected, dbo.FARSI_DATE2(MAX(DocDate)) as DocDatePer, {21}
                        FROM AccDocumentGoodsPhase2 Where Debit=0 and Flags = 3 and {22} 
                        group by {23}
                        ) t", txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields)
            ' No @StartNum batch is built for any other index. txtDocStart and FilterBefore have
            ' no effect, and the table's own Number and UserNumber are returned unchanged.
            Case Else
                ' Grouping by ID, Number, UserNumber, DocDate, DocDatePer, Fields and Flags keeps
                ' documents apart, so Debit and Credit are summed only inside one document's
                ' matching lines. A document that has both nonzero-Debit and zero-Debit lines
                ' appears twice.
                daDocumentGoods.SelectCommand.CommandText = String.Format("
                              SELECT ID, MIN(ItemID) as ItemID, Number, UserNumber, DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{0}' As Description, 0 AS Selected, DocDatePer, {1}
                              FROM AccDocumentGoodsPhase2 Where Debit<>0 and {2}
                              group by ID, Number, UserNumber, DocDate, DocDatePer, {3}, Flags
                              union All
                              SELECT ID, MIN(ItemID) as ItemID, Number, UserNumber, DocDate, Sum(Credit) as Credit, Sum(Debit) as Debit, '{4}' As Description, 0 AS Selected, DocDatePer, {5}
                              FROM AccDocumentGoodsPhase2 Where Debit=0 and {6} 
                              group by ID, Number, UserNumber, DocDate, DocDatePer, {7}, Flags", txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields, txtCommonDescription.Text.Trim().Replace("'", "''"), Fields, FilterFull, Fields)
        End Select
    End Sub

End Class
