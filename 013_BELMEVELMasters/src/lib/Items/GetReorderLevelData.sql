-- The items of a stock group (@p0; -1: every item) with their units and re-order levels, as the
-- re-order level screen lists them (013 frmReorderLevel.FindStockItem/FillData). Minimum order
-- quantities are not kept here (IsAdvRated 1: the item's minimum order row is a half row).
SELECT i.ID, 1 AS DisplayFlag, ISNULL(i.Name, '') AS Sub_Items_ItemCodeWithMakeName, ISNULL(u.sSymbol, '') AS Units_Unit_Name,
 ISNULL(r.Per_PeriodID, 0) AS Per_PeriodID, p.Per_PeriodName, ISNULL(r.ProportionType_Id, 0) AS ProportionType_Id, t.Proportion_Type_Name,
 r.HighConsumption, r.LowConsumption, ISNULL(r.Per_PriorityId, 0) AS Per_PriorityId, r.Per_PriorityId AS RangeID, 1 AS IsAdvRated
FROM tblStockItem i
LEFT JOIN tblUnitOfMeasurements u ON u.iUnitOfMeasureID = i.UnitID
LEFT JOIN tblReorderLevel r ON r.ItemID = i.ID
LEFT JOIN [Period] p ON p.Per_PeriodID = r.Per_PeriodID
LEFT JOIN ProportionType t ON t.Proportion_Type_Id = r.ProportionType_Id
WHERE @p0 = -1 OR i.Parentgroupid = @p0
