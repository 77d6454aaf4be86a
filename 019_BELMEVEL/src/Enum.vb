' Defines the named integer codes the program uses for periods, stock costing and valuation, units
' of measure, set-off adjustment kinds, tab positions, work status and TDS rate categories. The
' file holds only enumerations, with no state or procedures, so nothing here depends on call
' order. Each enum is Public at file level with the default Integer base type. Every member is
' given an explicit value, so adding a member in the middle of a list never shifts the codes of
' the others. Reordering the lines is harmless, but changing a number changes the integer that the
' name converts to.
Imports System
#Region "Enumerations"
''' <summary>
''' Four period styles with codes 0 to 3. A newly declared eStyle variable starts at 0, which is
''' Month30_day.
''' </summary>
Public Enum eStyle
    Month30_day = 0
    Year365_day = 1
    Calendar_Month = 2
    Calendar_Year = 3
End Enum
''' <summary>
''' Stock costing methods, numbered 0 to 7 in alphabetical order of their names. AtZeroCost is 0, so
''' it is the value an unassigned field of this type holds.
''' </summary>
Public Enum eStockItemCostingMethod
    AtZeroCost = 0
    AvgCost = 1
    FIFO = 2
    LastPurchaseCost = 3
    LIFOAnnual = 4
    LIFOPerpetual = 5
    MonthlyAvgCost = 6
    StdCost = 7
End Enum
''' <summary>
''' Stock valuation methods coded 0 to 3, laid out in the same pattern as the costing methods.
''' AtZeroPrice takes the default 0.
''' </summary>
Public Enum eStockItemValuationMethod
    AtZeroPrice = 0
    AvgPrice = 1
    LastSalePrice = 2
    StdPrice = 3
End Enum
''' <summary>
''' Units of measure: linear units take codes 0 to 3, cubic units 4 and 5, and TonnageCum 6. The
''' enum holds only codes and no conversion factors between units.
''' </summary>
Public Enum eStandardUoM
    Feet = 0
    Inch = 1
    Meter = 2
    Centimeter = 3
    Cubic_Foot = 4
    Cubic_Meter = 5
    TonnageCum = 6
End Enum
''' <summary>
''' Set-off adjustment kinds, numbered without gaps from 0 to 161. Code 0 covers the case where no
''' adjustment applies. Several pairs differ only in wording or capitalisation, for example
''' Adjustments_Towards_Purchase_of_Capital_Goods (44) and
''' Adjustments_towards_Purchase_of_Capital_Goods_During_Earlier_Period (38). Because the values
''' differ, each name is a separate code, and Enum.Parse with case-insensitive matching can return a
''' different member than one with exact matching.
''' </summary>
Public Enum eSetOffClaimable
    ''' <summary>
    ''' This is the default value of any unassigned eSetOffClaimable, so unset data reads as
    ''' Not_Applicable.
    ''' </summary>
    Not_Applicable = 0
    Others = 1
    Adjustment_to_Set_Off_Short_Claimed_Earlier = 2
    Adjustment_to_set_off_excess_claimed_earlier = 3
    Other_Adjustments = 4
    ''' <summary>
    ''' The rule and box numbers sit inside the names, using underscores where the source text has
    ''' punctuation. Enum member names cannot contain dots or slashes.
    ''' </summary>
    Reduction_in_the_Amount_of_set_off_under_rule_53_4_53_5_53_6_and_53_7 = 5
    Reduction_in_the_Amount_of_set_off_at_the_rate_of_4_Per_under_rule_53_2_53_3 = 6
    Set_off_on_opening_stock_of_trading_goods = 7
    Input_Tax_Adjustment_for_Purchases_from_URDs = 8
    Bad_Debts_Recovered = 9
    Bad_Debts_written_off = 10
    Balance_tax_credit_on_capital_goods = 11
    Change_in_agreed_consideration = 12
    Change_in_use_of_Goods_for_purchase_other_than_for_which_credit_allowed = 13
    Goods_sold_returned = 14
    Nature_of_Sale_Changed = 15
    Other_Adjustments_Purchase = 16
    Other_Adjustments_Sales = 17
    Purchase_Returns_or_Rejected = 18
    Receipt_of_Credit_Notes_from_Seller = 19
    Receipt_of_Debit_Notes_from_Seller = 20
    Sales_Cancelled = 21
    Tax_credit_disallowed_for_goods_lost_or_destroyed = 22
    Tax_credit_disallowed_in_respect_of_stock_transfer_out_of_Delhi = 23
    Tax_credit_for_goods_held_on_the_date_of_withdrawal_from_composition_scheme = 24
    Tax_credit_for_purchase_of_second_hand_goods = 25
    Tax_credit_for_trading_stock_and_raw_materials_held_at_the_time_of_registration = 26
    Tax_credit_for_Transitional_Stock_held_on_1st_April = 27
    Tax_payable_on_goods_held_on_the_date_of_cancellation_of_Registration = 28
    Adjustment_towards_Entry_Tax_paid = 29
    Cash_Discount_on_Sales = 30
    Input_Tax_Credit_on_purchase_of_goods_within_state_and_exported = 31
    Input_Tax_refundable_in_excess_of_4_Per = 32
    Return_Of_Goods = 33
    Adjustment_towards_Purchase_of_Capital_Goods = 34
    ''' <summary>
    ''' Box-numbered members such as 35 to 37 and 95 to 96 keep the box number only in the name. The
    ''' integer code is just the member's position in the sequence.
    ''' </summary>
    Partial_Rebating_Box_30 = 35
    Special_Rebating_Box_31 = 36
    Tax_Adjustment_wrf_fuel_Box_33 = 37
    Adjustments_Towards_Purchase_of_Capital_Goods_During_Earlier_Period = 38
    De_escalation_in_Price_Of_Goods = 39
    Escalation_in_price_of_Goods = 40
    Change_in_use_of_Goods_for_purchase_for_which_credit_allowed = 41
    Adjustments_towards_Interest_Penalty_or_other_Dues = 42
    TDS_Adjustment = 43
    Adjustments_towards_Purchase_of_Capital_Goods = 44
    Adjustment_towards_o_s_Tax_Liability_under_J_K_VAT_Ordinance = 45
    Adjustments_towards_Purchase_of_Capital_Goods_Previous_Return = 46
    Advance_Tax_Paid = 47
    Creditable_input_tax_on_goods_transferred_other_than_by_way_of_sale = 48
    Input_Tax_credit_available_in_case_of_Transfer_of_Rights = 49
    Input_Tax_Credit_available_on_opening_stock = 50
    Reversal_Input_Tax_Credit_on_Transfer = 51
    Reversal_Input_Tax_Credit_on_Transfer_of_URD_Purchase = 52
    Reverse_Input_Tax_Credit_on_Capital_Goods = 53
    Set_off_input_tax_on_goods_transferred_other_than_by_way_of_sale = 54
    Total_Input_tax_credit_admitted_on_opening_stock = 55
    Adjustment_in_Input_Tax_on_account_of_Branch_Transfer = 56
    Apportionment_of_Input_tax_for_Tax_Free_goods = 57
    Cancellation_of_Purchase_Prior_Period = 58
    Cancellation_of_Sales_Prior_Period = 59
    Change_in_nature_of_Purchase_Prior_Period = 60
    Change_in_nature_of_Sales_Prior_Period = 61
    Change_in_Purchase_consideration_Prior_Period = 62
    Change_in_sale_considaration_Prior_Period = 63
    Installment_of_Input_tax_on_stock_held_on_appointed_day = 64
    Interest_for_Sales_by_hire_purchase_or_installment_purchase = 65
    Originally_Goods_purchased_from_exempt_unit = 66
    Purchase_Cash_Discount = 67
    Purchase_Return_Prior_Period = 68
    Purchase_Trade_Discount = 69
    Sales_Return_Prior_Period = 70
    Tax_on_Schedule_H_Items = 71
    Tax_on_URD_Purchase = 72
    Trade_Discount_on_Sales = 73
    Return_Of_Taxable_Goods = 74
    Export_Adjustments = 75
    Input_Tax_Refund_on_Packing_Material_for_Export = 76
    Interest_payable_under_section_33 = 77
    Interest_payable_under_section_34A = 78
    Purchase_Tax_Adjustment = 79
    Reverse_Credit_on_Exempt_Sale = 80
    Reverse_Credit_on_Goods_Damaged_Lost = 81
    Reverse_Credit_on_Others = 82
    Reverse_Credit_on_Stock_Transfer = 83
    VAT_Adjustment_towards_15_A = 84
    VAT_Adjustment_towards_15_E = 85
    Reverse_Credit_Goods_Specified_in_Schedule_IV = 86
    Reverse_Credit_Inter_State_stock_transfer = 87
    Reverse_Credit_Intra_State_stock_transfer = 88
    Reverse_Credit_Sale_of_goods_in_Schedule_I = 89
    Reverse_Credit_Transfer_of_right_to_use_goods_gifts_or_self_consumptions = 90
    Tax_Adjustment_on_Capital_Goods = 91
    Adjustment_towards_CST_Act_1956 = 92
    Adjustment_Towards_CST = 93
    Adjustment_Towards_Refund_Claim = 94
    Adjustments_to_Input_Tax_Box_25 = 95
    Adjustments_to_Output_Tax_Box_22 = 96
    Adjustments_Towards_Tax_Paid = 97
    Interest_Payable_on_CST = 98
    Reversal_of_E1_E2_Sales = 99
    Reversal_of_Debit_Note_From_Seller = 100
    Input_Tax_Credit_on_Opening_Stock = 101
    Reverse_Credit_on_Exempt_Goods = 102
    Adjustment_Towards_Tax_Element_Include_in_Sales = 103
    Apportionment_of_National_ITC_for_Manufacturing_Tax_Free_Goods = 104
    National_ITC_on_Capital_Goods = 105
    National_ITC_on_Non_Capital_Goods = 106
    Reversal_of_ITC = 107
    Reversal_of_National_ITC_on_Account_of_Sales = 108
    Reversal_of_National_ITC_on_Branch_Transfer_and_Consignment = 109
    Reversal_of_National_ITC_on_Purchase_Return = 110
    Tax_Credit_Disallowed_in_Respect_of_Stock_Transfer_Out_of_Daman_and_Diu = 111
    Interest_Due_From_Previous_Period = 112
    Tax_Due_From_Previous_Period = 113
    Interest_Payable = 114
    Reverse_Credit_Dash_On_Stock_Transfer = 115
    Reverse_Credit_on_Goods_Returned_Damaged_Lost = 116
    Tax_Paid_in_Excess = 117
    Penalty_Due = 118
    Rebate_Under_Section_24_12 = 119
    Tax_Credit_Disallowed_in_Respect_of_Stock_Transfer_Out_of_Dadara_and_Nagar_Haveli = 120
    Purchases_Not_Qualifying_for_Tax_Credit = 121
    Reverse_Tax_Credit_Manufactured_Goods = 122
    Tax_Adjustment_Towards_Sale_to_Commission_Agent = 123
    Tax_Adjustment_Towards_Transfer_of_Right_to_Use = 124
    Adjustment_Towards_Arrears_for_Previous_Return_Period = 125
    Input_Tax_Credit_Admitted_On_Capital_Goods = 126
    Amount_of_Tax_Differed = 127
    Other_Input_Tax_Credits = 128
    Reversal_of_Input_Tax_Credit = 129
    Excess_Erroneous_Claim_of_ITC = 130
    ITC_Availed_But_Goods_Not_Sold_Resold_Used_Due_to_Theft_Loss_Or_Destruction = 131
    ITC_Availed_in_Respect_of_Goods_Unsold_at_the_Time_of_Closure_of_Business = 132
    Regn_Certificate_Cancelled_But_Hold_Stock_of_Taxable_Goods = 133
    Taxable_Goods_Despatched_As_Branch_Transfer_of_Stock_Outside_the_State = 134
    Tax_Charged_in_the_Tax_Invoice_Exceeds_the_Tax_Payable = 135
    Adjustment_Against_VAT_Dues = 136
    Adjustment_Under_Repealed_Act = 137
    Reverse_Credit_Goods_Disposed_Off_Otherwise_than_by_Sale = 138
    Reverse_Credit_On_Switch_Over_Option = 139
    Tax_Adjustment_on_Lease_Transactions = 140
    Reduction_in_the_Amount_of_Set_Off_at_the_Rate_of_4_Under_Rule_53_1_53_2_and_53_3 = 141
    Reduction_in_the_Amount_of_Set_Off_at_the_Rate_of_1_Under_Rule_53_3 = 142
    Sales_Tax_Collected_in_Excess = 143
    Surcharge_Payable = 144
    Refund_Claimed_on_Zero_Rated_Sales = 145
    Reverse_Credit_Consignment_Sales_Without_F_Form = 146
    Reverse_Credit_Goods_Given_AS_Gift_Free_Sample = 147
    Reverse_Credit_Goods_Lost_on_Theft_Loss_Etc = 148
    Reverse_Credit_Goods_Used_for_Civil_Structures = 149
    Reverse_Credit_Goods_Utilised_for_Self_Used = 150
    Reverse_Credit_Inputs_Damaged_in_Transit_Or_Destroyed_Before_Mfg = 151
    Reverse_Credit_Inputs_Destroyed_in_Fire_Or_Lost = 152
    Reverse_Credit_Interstate_Sale_Without_C_Form = 153
    Reverse_Credit_ITC_Availed_for_Finished_Goods_Subsequently_Exempt = 154
    Reverse_Credit_Production_of_Exempted_Goods_Finished = 155
    Reverse_Credit_Purchase_of_Air_Conditioners = 156
    Reverse_Credit_Purchase_of_Automobiles_Spare_Parts = 157
    Reverse_Credit_Stock_Transfer_Without_F_Form = 158
    Reverse_Credit_Unavailed_Credit_on_Capital_Goods_Time_Barred = 159
    Value_of_Goods_in_Works_Contract_Tax_Paid_by_Sub_Contractor = 160
    Adjustment_Towards_Refund_Order = 161
End Enum
''' <summary>
''' Tab positions where many names share one value. 0 has seven aliases, 1 has two, 3 has five, and
''' OtherTab is also 3. Comparisons by value treat aliases as equal. ToString and Enum.GetName on a
''' shared value return one of the names, and .NET does not define which one, so code should not
''' depend on the text produced for 0, 1 or 3.
''' </summary>
Public Enum eTabIndex
    DateTab = 0
    ''' <summary>
    ''' OtherTab sits among the zero aliases but equals 3, so it matches DISPLAY, Setting,
    ''' eTab_Required and SelectedIndex, not DateTab.
    ''' </summary>
    OtherTab = 3
    Date_Tab = 0
    eDateTab = 0
    etiDate = 0
    DateRangeTab = 0
    DATE_TYPE = 0
    ''' <summary>
    ''' Square brackets escape the keyword Default so it can be a member name. References to it also
    ''' need the brackets or a qualified name, as in eTabIndex.Default.
    ''' </summary>
    [Default] = 0
    FONT = 1
    Appearance = 1
    ChartTabIndex = 2
    DISPLAY = 3
    Setting = 3
    eTab_Required = 3
    SelectedIndex = 3
    Customized = 4
    ConfigureReport = 5
    ePageLayout = 6
    Auto = 7
    ''' <summary>
    ''' Codes 0 to 8 run without gaps, and this is the last of them.
    ''' </summary>
    eTabIndexNoShowFormatOption = 8
    ''' <summary>
    ''' -1 stands outside every real index and marks the case where no tab is selected.
    ''' </summary>
    ttiNoTabSelected = -1
    ''' <summary>
    ''' The next group starts at 10, so 9 has no name in this enum. Casting 9 to eTabIndex still
    ''' succeeds without error and just yields an unnamed value.
    ''' </summary>
    TABLEDGER = 10
    TABINTEREST = 11
    TABFINE = 12
    TABREBATE = 13
    TABTAXABLE = 14
    TABMISCADDITION = 15
    TABMISCLESS = 16
End Enum
''' <summary>
''' Codes start at 1, so the default 0 of an uninitialised eStatus matches no member. Enum.IsDefined
''' returns False for 0, and ToString gives "0".
''' </summary>
Public Enum eStatus
    NotStarted = 1
    WorkInProgress = 2
    Completed = 3
    ''' <summary>
    ''' The spelling Cancled is the member name itself. Enum.Parse has to be given "Cancled", so
    ''' text spelled another way will not match.
    ''' </summary>
    Cancled = 4
    Hold = 5
End Enum
''' <summary>
''' TDS rate categories, numbered without gaps from 0 to 35. Several names are cut off mid-phrase,
''' such as Income_From_Foreign_Currency_Bonds_Or_Shares_of, so the names cannot be read as complete
''' descriptions.
''' </summary>
Public Enum eTDSRateName
    ''' <summary>
    ''' NA is 0 and is therefore the default for an unassigned rate category.
    ''' </summary>
    NA = 0
    Alcoholic_Liquor_for_Human_Consumption = 1
    Any_Other_Forest_Produce_Not_Being_Tendu_Leaves = 2
    Commission_on_Sale_of_Lottery_Tickets = 3
    Commission_Or_Brokerage = 4
    Contractors_Or_Licensee_Or_Lease_Relating_to_Mine_Or_Quarry = 5
    Contractors_Or_Licensee_Or_Lease_Relating_to_Parking_Lots = 6
    Contractors_Or_Licensee_Or_Lease_Relating_to_Toll_Plaza = 7
    Fees_for_Professional_Or_Technical_Services = 8
    Income_From_Foreign_Currency_Bonds_Or_Shares_of = 9
    Income_in_Respect_of_Units_of_Non_Residents = 10
    Income_of_Foreign_Institutional_Investors_From = 11
    Insurance_Commission = 12
    Interest_on_Securities = 13
    Interest_Other_Than_Interest_on_Securities = 14
    Other_Sums_Payables_to_A_Non_Resident = 15
    Payment_of_Compensation_on_Acquisition = 16
    Payments_in_Respect_of_Deposits_Under_NSS = 17
    Payments_in_Respect_of_Units_to_an_Offshore_Fund = 18
    Payments_on_Account_of_Re_Purchase_of_Units_by = 19
    Payments_to_Contractors_Other_Than_Advertisement = 20
    Payments_to_Non_Resident_Sportsmen_Or_Sports_Assoc = 21
    Payment_to_Contractors_Advertisement_Contractors = 22
    Payment_to_Sub_Contractors = 23
    Rent = 24
    Scrap = 25
    Tendu_Leaves = 26
    Timber_Obtained_by_Any_Mode_Other_Than_Forest_Lease = 27
    Timber_Obtained_Under_Forest_Lease = 28
    Winnings_From_Horse_Race = 29
    Winnings_From_Lotteries_and_Crossword_Puzzles = 30
    Income_Payable_to_A_Resident_Assessee_in_Respect = 31
    Deemed_Dividend_U_s_2_22_E = 32
    Any_Other_Interest_on_Securities_As_Per_Sec_193 = 33
    ''' <summary>
    ''' Rent appears both as the general code 24 and as two narrower codes, 34 and 35. Each is a
    ''' distinct value, so matching on Rent alone does not include the other two.
    ''' </summary>
    Rent_of_Land_Building_Or_Furniture = 34
    Rent_of_Plant_Machinery_Or_Equipment = 35
End Enum
#End Region
