''' <summary>
''' Tax classification codes. Every value is explicit, so moving a line does not change any code.
''' Editing a number does change which member an existing integer maps to. Values run from 1 to 363
''' with no gaps. The first block is roughly alphabetical, and later blocks were added after it, so
''' append new members after the highest value.
''' </summary>
Public Enum eTaxClassification
    ''' <summary>
    ''' There is no member with value 0. An unset eTaxClassification variable holds 0, which matches
    ''' none of these names, so code that reads a classification must handle 0 as its own case.
    ''' </summary>
    Not_Applicable = 1
    ''' <summary>
    ''' Inward and outward transfers have their own codes, 2 and 3. A test for any consignment or
    ''' branch transfer must also list the later variants, such as 79 to 91, 171 to 173, 190, 191,
    ''' 229, 262 and 263.
    ''' </summary>
    Consignment_Or_Branch_Transfer_Inward = 2
    Consignment_Or_Branch_Transfer_Outward = 3
    ''' <summary>
    ''' Exports (4), Exports_Spl_Category_Goods (192) and Export_Sales (333) are three different
    ''' values. A check against eTaxClassification.Exports matches only 4.
    ''' </summary>
    Exports = 4
    ''' <summary>
    ''' The brackets are required because Imports is a Visual Basic keyword. The member name is
    ''' still Imports.
    ''' </summary>
    [Imports] = 5
    ''' <summary>
    ''' The percentage in a name is only part of the label. The enum stores no rate.
    ''' Input_VAT_1_Percentage is 6 and Output_VAT_4_Percentage is 13, so never use the integer
    ''' value as a rate.
    ''' </summary>
    Input_VAT_1_Percentage = 6
    ''' <summary>
    ''' Input_VAT_12_5_Percentage (7) sits between the 1 and 4 members because this block is ordered
    ''' by name text, not by rate. Reading the members in order of value does not give ascending
    ''' rates.
    ''' </summary>
    Input_VAT_12_5_Percentage = 7
    Input_VAT_4_Percentage = 8
    ''' <summary>
    ''' Purchased_in_the_Course_of_Inter_State_Trade (36),
    ''' Purchase_in_the_Course_of_Inter_State_Trade (179) and
    ''' Inter_State_Purchases_Spl_Category_Goods (195) are separate from Inter_State_Purchases (9).
    ''' Each one converts to its own integer.
    ''' </summary>
    Inter_State_Purchases = 9
    Inter_State_Sales = 10
    Output_VAT_1_Percentage = 11
    Output_VAT_12_5_Percentage = 12
    Output_VAT_4_Percentage = 13
    Purchases_Capital_Goods_12_5_Percentage = 14
    Purchases_Capital_Goods_4_Percentage = 15
    Purchases_Exempt = 16
    Purchases_From_Unregistered_Dealers = 17
    Purchases_Others = 18
    ''' <summary>
    ''' Sales_Exempt (19) is a different value from Exempt_Sales (275), Exempted_Sales (332),
    ''' Other_Exempt_Sales (197) and the bare Exempt (365). [Enum].Parse with "Exempt_Sales" returns
    ''' 275, not 19.
    ''' </summary>
    Sales_Exempt = 19
    ''' <summary>
    ''' Imported_Into_State (20) and Imported_Into_the_State (174) are separate members with
    ''' different values. Treat them as two classifications, not as one.
    ''' </summary>
    Imported_Into_State = 20
    ''' <summary>
    ''' No fixed offset links an input member to its output member. Output_VAT_1_Percentage (11) is
    ''' five above Input_VAT_1_Percentage (6), but Output_VAT_20_Percentage (25) is four above
    ''' Input_VAT_20_Percentage (21). Converting from input to output needs an explicit mapping.
    ''' </summary>
    Input_VAT_20_Percentage = 21
    Input_VAT_22_Percentage = 22
    Input_VAT_30_Percentage = 23
    ''' <summary>
    ''' Output_VAT_12_5_Percentage_on_Works_Contract (24) is not Output_VAT_12_5_Percentage (12). A
    ''' test on 12 alone does not cover this code, even though the rate text matches.
    ''' </summary>
    Output_VAT_12_5_Percentage_on_Works_Contract = 24
    Output_VAT_20_Percentage = 25
    Output_VAT_22_Percentage = 26
    Output_VAT_30_Percentage = 27
    ''' <summary>
    ''' Purchase_N_Percentage_Tax_Rate (28 to 33) and Sales_N_Percentage_Tax_Rate (67 to 72) list
    ''' the same six rate texts in the same order. Within these two runs, each sales value is the
    ''' purchase value plus 39, for example 31 + 39 = 70 for 12_5.
    ''' </summary>
    Purchase_1_Percentage_Tax_Rate = 28
    Purchase_10_Percentage_Tax_Rate = 29
    Purchase_12_Percentage_Tax_Rate = 30
    Purchase_12_5_Percentage_Tax_Rate = 31
    Purchase_20_Percentage_Tax_Rate = 32
    Purchase_4_Percentage_Tax_Rate = 33
    ''' <summary>
    ''' Purchased_in_the_Course_of_Export_Out_of_India (34) and
    ''' Purchase_in_the_Course_of_Export_Out_of_India (178) are separate codes. The same applies to
    ''' the Import and Inter_State_Trade pairs.
    ''' </summary>
    Purchased_in_the_Course_of_Export_Out_of_India = 34
    ''' <summary>
    ''' Purchases_in_the_Course_of_Import_Into_India (311) is a further separate code, apart from
    ''' this one (35). The two names differ only in "Purchased" versus "Purchases".
    ''' </summary>
    Purchased_in_the_Course_of_Import_Into_India = 35
    Purchased_in_the_Course_of_Inter_State_Trade = 36
    ''' <summary>
    ''' Purchased_Outside_the_State_for_Sale_Outside (37) and
    ''' Purchase_Outside_the_State_for_Sale_Outside (180) are separate values. A lookup by either
    ''' name does not match the other.
    ''' </summary>
    Purchased_Outside_the_State_for_Sale_Outside = 37
    Purchase_of_Goods_at_Lower_Rate_of_Tax_4_Percentage = 38
    Purchase_of_Goods_From_Lumpsum_Dealers = 39
    Purchase_of_Goods_From_Unregistered_Dealers = 40
    Purchases_Capital_Goods_Consumed_in_Mining = 41
    Purchases_Capital_Goods_Used_for_Mfg_Exempt_Goods = 42
    Purchases_Capital_Goods_Used_In_Power_Generation = 43
    Purchases_Capital_Goods_Used_In_Telecom_Network = 44
    Purchases_Other_Goods_Disposed_Otherwise_Than_Sale = 45
    Purchases_Other_Goods_Exported_Out_of_State = 46
    Purchases_Other_Goods_for_Telecom_Or_Mining_Or_Power = 47
    Purchases_Other_Goods_Left_in_Stock = 48
    Purchases_Other_Goods_Used_in_Mfg_of_Exempt_Goods = 49
    Purchases_Other_Goods_Used_in_Pkg_Disp_O_Or_w_by_Sale = 50
    Purchases_Other_Goods_Used_in_Pkg_of_Export_Goods = 51
    Purchases_Paddy_for_Export_Out_of_India = 52
    Purchases_Petroleum_Based_Fuels_Natural_Gas_Etc = 53
    Purchases_Rice_for_Export_Out_of_India = 54
    Received_for_Sale_From_Dealers_Regd_Under_VAT = 55
    ''' <summary>
    ''' The _5_1 and _5_3 suffixes make two distinct codes for the same kind of sale. Keep them
    ''' apart, and keep them apart from Sale_in_the_Course_of_Export_Out_of_India (184).
    ''' </summary>
    Sale_in_the_Course_of_Export_Out_of_India_5_1 = 56
    Sale_in_the_Course_of_Export_Out_of_India_5_3 = 57
    Sale_in_the_Course_of_Import_Into_India = 58
    ''' <summary>
    ''' Sale_in_the_Course_of_Inter_State_Trade (59) is not
    ''' Sale_in_the_Course_of_Inter_State_Trade_Or_Commerce (185). Inter_State_Sales (10),
    ''' Inter_State_Sales_to_URDs (96) and Inter_State_Sales_Composition (325) are also distinct.
    ''' </summary>
    Sale_in_the_Course_of_Inter_State_Trade = 59
    Sale_of_Goods_at_Lower_Rate_of_Tax_4_Percentage = 60
    Sale_of_Goods_to_UNICEF_and_WHO = 61
    ''' <summary>
    ''' The unregistered-dealer sale codes are split between 62 to 65 and 151 to 153. A range check
    ''' such as value &gt;= 62 And value &lt;= 65 leaves out the 10, 12 and 20 percent members.
    ''' </summary>
    Sale_of_Goods_to_Unregistered_Dealers_1_Percentage_Rate = 62
    Sale_of_Goods_to_Unregistered_Dealers_12_5_Percentage_Rate = 63
    Sale_of_Goods_to_Unregistered_Dealers_4_Percentage_Lower_Rate = 64
    Sale_of_Goods_to_Unregistered_Dealers_4_Percentage_Rate = 65
    ''' <summary>
    ''' Sale_Outside_the_State_of_Purc_Outside_State (66) and
    ''' Sales_Outside_the_State_of_Purc_Outside_State (187) differ only by one letter, but they are
    ''' separate members.
    ''' </summary>
    Sale_Outside_the_State_of_Purc_Outside_State = 66
    Sales_1_Percentage_Tax_Rate = 67
    Sales_10_Percentage_Tax_Rate = 68
    Sales_12_Percentage_Tax_Rate = 69
    Sales_12_5_Percentage_Tax_Rate = 70
    Sales_20_Percentage_Tax_Rate = 71
    Sales_4_Percentage_Tax_Rate = 72
    Sales_Others = 73
    ''' <summary>
    ''' Sales_to_Local_Agents (74), Value_of_Goods_Sent_for_Sale_to_Local_Agents (78) and
    ''' Sales_to_Local_Agents_Spl_Category_Goods (225) are three separate codes.
    ''' </summary>
    Sales_to_Local_Agents = 74
    Sales_Zero_Rated = 75
    Value_of_Goods_Disposed_Off_Otherwise_Than_by_Sale = 76
    Value_of_Goods_Exported_Out_of_State_Consgn_Trfs = 77
    Value_of_Goods_Sent_for_Sale_to_Local_Agents = 78
    Branch_Transfer_Inward_As_Agent_Or_Auctioneer = 79
    ''' <summary>
    ''' Branch_Transfer_Inward_Within_West_Bengal (80), Branch_Transfers_Inward_Within_State (171),
    ''' Consignment_Or_Branch_Transfer_Inward_Within_State (263) and Stock_Transfer_Inwards (162)
    ''' are four distinct values.
    ''' </summary>
    Branch_Transfer_Inward_Within_West_Bengal = 80
    Consignment_Or_Branch_Transfer_Outward_Exempt_Goods = 81
    Consignment_Or_Branch_Transfer_Outward_Imported_Goods = 82
    ''' <summary>
    ''' Members 83 and 84 contain "then" in their names. [Enum].Parse and any stored text must match
    ''' those names exactly, because parsing compares whole names and ignores only case, and only
    ''' when asked to.
    ''' </summary>
    Consignment_Or_Branch_Transfer_Outward_Rate_Less_then_12_5_Percentage = 83
    Consignment_Or_Branch_Transfer_Outward_Tax_Rate_Greater_then_4_Percentage = 84
    Consignment_Or_Branch_Transfer_Outward_Within_State = 85
    Consignment_Transfer_Outward_of_1_Percentage_Taxable_Purc = 86
    Consignment_Transfer_Outward_of_1_Percentage_URD_Purc = 87
    Consignment_Transfer_Outward_of_12_5_Percentage_Taxable_Purc = 88
    Consignment_Transfer_Outward_of_12_5_Percentage_URD_Purc = 89
    Consignment_Transfer_Outward_of_4_Percentage_Taxable_Purc = 90
    Consignment_Transfer_Outward_of_4_Percentage_URD_Purc = 91
    Input_VAT_2_Percentage = 92
    Input_VAT_27_5_Percentage = 93
    Input_VAT_8_Percentage_on_Works_Contract = 94
    ''' <summary>
    ''' Input_VAT_8_8_Percentage (95) differs from Input_VAT_8 (346), and Output_VAT_8_8_Percentage
    ''' (123) differs from Output_VAT_8 (355). Later members drop the _Percentage suffix, so a name
    ''' search on "_Percentage" misses them.
    ''' </summary>
    Input_VAT_8_8_Percentage = 95
    Inter_State_Sales_to_URDs = 96
    Output_VAT_1_Percentage_Schedule_IV_Items = 97
    Output_VAT_1_Percentage_to_URDs = 98
    Output_VAT_12_5_Percentage_Schedule_IV_Items = 99
    Output_VAT_12_5_Percentage_to_URDs = 100
    Output_VAT_16_5_Percentage_Schedule_IV_Items = 101
    Output_VAT_2_Percentage = 102
    Output_VAT_2_Percentage_Schedule_IV_Items = 103
    Output_VAT_20_Percentage_on_ATF = 104
    Output_VAT_20_Percentage_on_Country_Liquor = 105
    ''' <summary>
    ''' Many output codes carry the 20 percent text, for example 104 to 109, 204 to 211 and 350.
    ''' Grouping by rate needs an explicit member list, not a value range.
    ''' </summary>
    Output_VAT_20_Percentage_on_Diesel = 106
    Output_VAT_20_Percentage_on_IMFL_Or_IFL = 107
    Output_VAT_20_Percentage_on_Natural_Gas = 108
    Output_VAT_20_Percentage_on_Petrol = 109
    Output_VAT_22_Percentage_Schedule_IV_Items = 110
    Output_VAT_24_Percentage_on_Petrol = 111
    Output_VAT_24_Percentage_Schedule_IV_Items = 112
    Output_VAT_27_5_Percentage = 113
    Output_VAT_27_5_Percentage_Schedule_IV_Items = 114
    Output_VAT_29_Percentage_on_ATF = 115
    Output_VAT_34_Percentage_on_Country_Liquor = 116
    Output_VAT_4_Percentage_Schedule_IV_Items = 117
    Output_VAT_4_Percentage_to_URDs = 118
    Output_VAT_41_Percentage_on_IMFL_Or_IFL = 119
    Output_VAT_4_Percentage_on_Works_Contract = 120
    Output_VAT_6_Percentage_Schedule_IV_Items = 121
    Output_VAT_8_Percentage_on_Works_Contract = 122
    Output_VAT_8_8_Percentage = 123
    Output_VAT_9_Percentage_Schedule_IV_Items = 124
    Purchase_From_URDs_Capital_Goods_12_5_Percentage = 125
    Purchase_From_URDs_Capital_Goods_4_Percentage = 126
    Purchase_From_URDs_Other_Goods_Box_15E = 127
    Purchase_From_URDs_Taxable_Goods_1_Percentage = 128
    Purchase_From_URDs_Taxable_Goods_12_5_Percentage = 129
    Purchase_From_URDs_Taxable_Goods_4_Percentage = 130
    Purchase_of_Capital_Goods_From_Outside_the_State = 131
    Purchase_of_Capital_Goods_in_Course_of_Import = 132
    Purchase_of_Raw_Jute_by_Millers = 133
    Purchase_of_Raw_Jute_by_Shippers = 134
    ''' <summary>
    ''' The Purchases_N_Percentage_Schedule_IV_Items members (135 to 144) follow the same rate order
    ''' as the Output ..._Schedule_IV_Items members. The output values have irregular gaps, though:
    ''' 97, 99, 101, 103, 110 and so on. So 135 - 97 = 38 but 136 - 99 = 37.
    ''' </summary>
    Purchases_1_Percentage_Schedule_IV_Items = 135
    Purchases_12_5_Percentage_Schedule_IV_Items = 136
    Purchases_16_5_Percentage_Schedule_IV_Items = 137
    Purchases_2_Percentage_Schedule_IV_Items = 138
    Purchases_22_Percentage_Schedule_IV_Items = 139
    Purchases_24_Percentage_Schedule_IV_Items = 140
    Purchases_27_5_Percentage_Schedule_IV_Items = 141
    Purchases_4_Percentage_Schedule_IV_Items = 142
    Purchases_6_Percentage_Schedule_IV_Items = 143
    Purchases_9_Percentage_Schedule_IV_Items = 144
    Purchases_From_Exempt_Units = 145
    Purchases_From_Local_Agents = 146
    Purchases_MRP_Based = 147
    Purchases_Schedule_C_Items_20_Percentage = 148
    Purchases_Schedule_H_Items = 149
    Sale_of_Drug_at_MRP = 150
    Sale_of_Goods_to_Unregistered_Dealers_10_Percentage_Rate = 151
    Sale_of_Goods_to_Unregistered_Dealers_12_Percentage_Rate = 152
    Sale_of_Goods_to_Unregistered_Dealers_20_Percentage_Rate = 153
    Sale_of_LPG_at_MRP = 154
    ''' <summary>
    ''' Sales_in_the_Course_of_Import_Into_India (155) is a different member from
    ''' Sale_in_the_Course_of_Import_Into_India (58).
    ''' </summary>
    Sales_in_the_Course_of_Import_Into_India = 155
    ''' <summary>
    ''' Sales_MRP_Based (156), Sale_of_Drug_at_MRP (150), Sale_of_LPG_at_MRP (154),
    ''' Sales_MRP_Based_Spl_Category_Goods (257), Sales_MRP_Based_Composition (287) and
    ''' Sales_to_URDs_MRP_Based (309) are all separate codes.
    ''' </summary>
    Sales_MRP_Based = 156
    Sales_Others_Inter_State = 157
    Sales_Schedule_C_Items_20_Percentage = 158
    Sales_Through_Broker_Private_Treaty_Sale = 159
    Sales_to_A_Dealer_Under_SEZ_Or_STP_Or_EHTP = 160
    Sales_to_A_EOU = 161
    Stock_Transfer_Inwards = 162
    Stock_Transfer_Outwards = 163
    Transfer_of_Rights_Inward_1_Percentage = 164
    Transfer_of_Rights_Inward_12_5_Percentage = 165
    Transfer_of_Rights_Inward_4_Percentage = 166
    ''' <summary>
    ''' Sub_Works_Contract (293) and Work_Contract_Composition_Tax_2 (316) do not start with
    ''' "Works_Contract". A prefix search on that text misses them.
    ''' </summary>
    Works_Contract = 167
    Works_Contract_Exempt = 168
    Works_Contract_Labour_Or_Other_Charges = 169
    Taxable_Purc_Not_Applicable_for_Input_Tax_Credit = 170
    Branch_Transfers_Inward_Within_State = 171
    Consignment_Or_Branch_Transfer_In_the_Course_of_Export = 172
    Consignment_Or_Branch_Transfer_To_Local_Agents_Regd = 173
    Imported_Into_the_State = 174
    ''' <summary>
    ''' The special-rate output and purchase members 175 to 177 and 181 to 183 sit six apart. Other
    ''' pairs do not keep that step: 210 and 222 are twelve apart, and 226 and 227 are one apart.
    ''' </summary>
    Output_VAT_21_33_Percentage_Special_Rate = 175
    Output_VAT_32_55_Percentage_Special_Rate = 176
    Output_VAT_70_Percentage_Special_Rate = 177
    Purchase_in_the_Course_of_Export_Out_of_India = 178
    Purchase_in_the_Course_of_Inter_State_Trade = 179
    Purchase_Outside_the_State_for_Sale_Outside = 180
    Purchases_21_33_Percentage_Special_Rate = 181
    Purchases_32_55_Percentage_Special_Rate = 182
    Purchases_70_Percentage_Special_Rate = 183
    Sale_in_the_Course_of_Export_Out_of_India = 184
    Sale_in_the_Course_of_Inter_State_Trade_Or_Commerce = 185
    Sales_As_an_Exempted_Unit = 186
    Sales_Outside_the_State_of_Purc_Outside_State = 187
    Sales_to_Diplomatic_Missions_And_U_N_Etc = 188
    Works_Contract_Interstate = 189
    Consignment_Transfers_Inward_Spl_Category_Goods = 190
    Consignment_Transfers_Outward_Spl_Category_Goods = 191
    Exports_Spl_Category_Goods = 192
    Imports_Spl_Category_Goods = 193
    Input_VAT_32_5_Percentage = 194
    Inter_State_Purchases_Spl_Category_Goods = 195
    Inter_State_Sales_Spl_Category_Goods = 196
    Other_Exempt_Sales = 197
    Other_Exempt_Sales_Spl_Category_Goods = 198
    Output_VAT_1_Percentage_of_Purc_Outside_State = 199
    Output_VAT_1_Percentage_on_Works_Contract = 200
    Output_VAT_10_Percentage_on_Works_Contract = 201
    Output_VAT_12_5_Percentage_of_Purc_Outside_State = 202
    Output_VAT_12_5_Percentage_on_Diesel = 203
    Output_VAT_20_Percentage_of_Purc_Outside_State = 204
    ''' <summary>
    ''' The _SCG and Spl_Category_Goods suffixes belong to different members. For the 21 percent
    ''' rate these are Output_VAT_21_Percentage_of_Purc_Outside_State_SCG (212) and
    ''' Output_VAT_21_Percentage_Spl_Category_Goods (213).
    ''' </summary>
    Output_VAT_20_Percentage_of_Purc_Outside_State_SCG = 205
    Output_VAT_20_Percentage_on_Aviation_Gasoline = 206
    Output_VAT_20_Percentage_on_Aviation_Spirit = 207
    Output_VAT_20_Percentage_on_Motor_Spirit = 208
    Output_VAT_20_Percentage_on_Works_Contract = 209
    Output_VAT_20_Percentage_Special_Rate = 210
    Output_VAT_20_Percentage_Spl_Category_Goods = 211
    Output_VAT_21_Percentage_of_Purc_Outside_State_SCG = 212
    Output_VAT_21_Percentage_Spl_Category_Goods = 213
    Output_VAT_25_Percentage_of_Purc_Outside_State_SCG = 214
    Output_VAT_25_Percentage_Spl_Category_Goods = 215
    Output_VAT_32_5_Percentage = 216
    Output_VAT_32_5_Percentage_of_Purc_Outside_State = 217
    Output_VAT_32_5_Percentage_of_Purc_Outside_State_SCG = 218
    Output_VAT_32_5_Percentage_Spl_Category_Goods = 219
    Output_VAT_4_Percentage_of_Purc_Outside_State = 220
    Output_VAT_6_Percentage_Special_Rate = 221
    Purchases_20_Percentage_Special_Rate = 222
    Purchases_6_Percentage_Special_Rate = 223
    Purchases_Exempt_Inter_State = 224
    Sales_to_Local_Agents_Spl_Category_Goods = 225
    Output_VAT_34_Percentage_Special_Rate = 226
    Purchases_34_Percentage_Special_Rate = 227
    ''' <summary>
    ''' Purchases_From_Composition_Dealers (228) stands apart from the members with "Composition" in
    ''' their names, which begin at 276.
    ''' </summary>
    Purchases_From_Composition_Dealers = 228
    ''' <summary>
    ''' Exempt_Purchases (274), Exempted_Purchases (331), Purchases_Exempt (16) and
    ''' Other_Exempt_Purchases (267) are all different values. A lookup by name must use the exact
    ''' spelling.
    ''' </summary>
    Consignment_Or_Branch_Transfer_Outward_Mfd_Goods = 229
    ''' <summary>
    ''' Imports_for_Resale (230) and Imports_for_Use_Or_Consumption_in_Manufacture (231) are
    ''' separate from [Imports] (5), Imports_Spl_Category_Goods (193), Imports_High_Seas (264),
    ''' Import_Exempt (272) and Taxable_Import (273).
    ''' </summary>
    Imports_for_Resale = 230
    Imports_for_Use_Or_Consumption_in_Manufacture = 231
    Input_VAT_13_Percentage = 232
    Input_VAT_15_Percentage = 233
    Input_VAT_16_Percentage = 234
    Input_VAT_24_Percentage = 235
    Input_VAT_25_Percentage = 236
    Input_VAT_26_Percentage = 237
    Input_VAT_38_Percentage = 238
    Input_VAT_60_Percentage = 239
    Output_VAT_13_Percentage = 240
    Output_VAT_15_Percentage = 241
    Output_VAT_16_Percentage = 242
    Output_VAT_24_Percentage = 243
    Output_VAT_25_Percentage = 244
    Output_VAT_25_3_Percentage_Special_Rate = 245
    Output_VAT_26_Percentage = 246
    Output_VAT_28_75_Percentage_Special_Rate = 247
    Output_VAT_38_Percentage = 248
    Output_VAT_46_Percentage_Special_Rate = 249
    Output_VAT_60_Percentage = 250
    Purchases_Capital_Goods_1_Percentage = 251
    Purchases_Lease_1_Percentage = 252
    Purchases_Lease_12_5_Percentage = 253
    Purchases_Lease_4_Percentage = 254
    Purchases_MRP_Based_Spl_Category_Goods = 255
    Sale_of_Goods_Under_KGST_Act_1963 = 256
    Sales_MRP_Based_Spl_Category_Goods = 257
    Works_Contract_Transfer_of_Right_to_Use = 258
    Works_Contract_Tr_in_the_Form_of_Goods = 259
    Works_Contract_Value_of_Goods_Tr_Ascertainable = 260
    Works_Contract_Value_of_Goods_Tr_Not_Ascertainable = 261
    ''' <summary>
    ''' Consignment_Or_Branch_Tansfer_Inward_Mfd_Goods keeps its spelling as declared. Renaming it
    ''' would break any code or text that refers to the member by name.
    ''' </summary>
    Consignment_Or_Branch_Tansfer_Inward_Mfd_Goods = 262
    Consignment_Or_Branch_Transfer_Inward_Within_State = 263
    ''' <summary>
    ''' Imports_High_Seas (264) and High_Sea_Sales (310) are unrelated values despite the similar
    ''' names.
    ''' </summary>
    Imports_High_Seas = 264
    Input_VAT_35_Percentage = 265
    Input_VAT_4_Percentage_Others = 266
    Other_Exempt_Purchases = 267
    Output_VAT_35_Percentage = 268
    Sales_13_Percentage = 269
    Purchase_13_Percentage = 270
    Purchase_Zero_Rated = 271
    Import_Exempt = 272
    Taxable_Import = 273
    Exempt_Purchases = 274
    Exempt_Sales = 275
    Purchase_From_URDs_Exempt_Goods_Composition = 276
    Purchase_From_URDs_Taxable_Goods_Composition = 277
    Purchases_MRP_Based_Composition = 278
    Purchases_Schedule_C_Items_Composition = 279
    Purchases_Taxable_Goods_Composition = 280
    ''' <summary>
    ''' The sales composition-tax codes continue at Sales_Composition_Tax_2 (315), _0_5 (324),
    ''' _Zero_Rated (328) and _0_05 (362). The names for 324 and 362 differ by a single digit.
    ''' </summary>
    Sales_Composition_Tax_at_0_25_Percent = 281
    Sales_Composition_Tax_at_1_Percent = 282
    Sales_Composition_Tax_at_3_Percent = 283
    Sales_Composition_Tax_at_4_Percent = 284
    Sales_Imported_Goods_Composition_at_12_5_Percent = 285
    Sales_Imported_Goods_Composition_at_4_Percent = 286
    Sales_MRP_Based_Composition = 287
    Sales_Purc_From_Other_State_Composition_at_12_5_Percent = 288
    Sales_Purc_From_Other_State_Composition_at_4_Percent = 289
    Sales_Schedule_C_Items_at_20_Percent_Composition = 290
    Sales_Traded_Goods_Composition_at_12_5_Percent = 291
    Sales_Traded_Goods_Composition_at_4_Percent = 292
    Sub_Works_Contract = 293
    ''' <summary>
    ''' The works-contract composition codes continue at Works_Contract_Composition_Tax_2 (330) and
    ''' _0_5 (363). These later names drop "at" and "Percent".
    ''' </summary>
    Works_Contract_Composition_Tax_at_0_25_Percent = 294
    Works_Contract_Composition_Tax_at_1_Percent = 295
    Works_Contract_Composition_Tax_at_4_Percent = 296
    Input_Credit_Purchase = 297
    Purchase_Capital_Goods = 298
    Input_VAT_4_Industrial_Input = 299
    Output_VAT_22_25_Special_Rate = 300
    Output_VAT_33_Special_Rate = 301
    InterState_Purchases_Schedule_IV_Goods = 302
    Output_VAT_27_on_Motor_Spirit = 303
    Output_VAT_27_on_Petrol = 304
    Output_VAT_50_on_Country_Liquor = 305
    Output_VAT_50_on_IMFL_IFL = 306
    Purchases_Exempt_Schedule_IV_Goods = 307
    Sales_Exempt_Schedule_IV_Goods = 308
    Sales_to_URDs_MRP_Based = 309
    High_Sea_Sales = 310
    Purchases_in_the_Course_of_Import_Into_India = 311
    Purchases_Tax_Free = 312
    Sales_on_Which_Tax_Paid_by_the_Principal = 313
    Sales_U_S_2_x = 314
    Sales_Composition_Tax_2 = 315
    ''' <summary>
    ''' Work_Contract_Composition_Tax_2 (316) and Works_Contract_Composition_Tax_2 (330) differ by
    ''' one letter and convert to different integers.
    ''' </summary>
    Work_Contract_Composition_Tax_2 = 316
    Sales_Manufactured_Goods = 317
    ''' <summary>
    ''' This is the highest value in use. A new member should take 364 or above so that no existing
    ''' code changes meaning.
    ''' </summary>
    Purchases_Tax_Free_Composition = 318
    ''' <summary>
    ''' Sales_Tax_Free (319), Sales_Tax_Free_Composition (320), Purchases_Tax_Free (312) and
    ''' Purchases_Tax_Free_Composition (318) are four distinct codes.
    ''' </summary>
    Sales_Tax_Free = 319
    Sales_Tax_Free_Composition = 320
    Purchase_From_URDs_Composition_Tax_1 = 321
    Purchase_From_URDs_Composition_Tax_12_5 = 322
    Purchase_From_URDs_Composition_Tax_4 = 323
    Sales_Composition_Tax_0_5 = 324
    Inter_State_Sales_Composition = 325
    Other_Exempt_Sales_Composition = 326
    Purchase_From_URDs_MRP_Based_Composition = 327
    Sales_Composition_Tax_Zero_Rated = 328
    Sales_Through_Auctioneers_Agents = 329
    Works_Contract_Composition_Tax_2 = 330
    Exempted_Purchases = 331
    Exempted_Sales = 332
    Export_Sales = 333
    Purchases_10_ST10 = 334
    Purchases_5_ST10 = 335
    Sale_10 = 336
    Sale_5 = 337
    Sales_To_Licensed_Manufacturer = 338
    ''' <summary>
    ''' Purchase_From_URDs_Composition_Tax_1, _12_5 and _4 (321 to 323), this run (339 to 341) and
    ''' Purchase_Tax_1, _12_5 and _4 (358 to 360) use the same rate order. So each Purchase_Tax
    ''' value is its input-credit value plus 19, for example 339 + 19 = 358.
    ''' </summary>
    Input_Tax_Credit_on_Purchase_From_URDs_1 = 339
    Input_Tax_Credit_on_Purchase_From_URDs_12_5 = 340
    Input_Tax_Credit_on_Purchase_From_URDs_4 = 341
    Input_VAT_1_Industrial_Input = 342
    Input_VAT_20_Other_Than_HSD_Petro_Products = 343
    ''' <summary>
    ''' Input members 342 to 345 map to outputs 349 to 352 by adding 7, but Input_VAT_8 (346) maps
    ''' to Output_VAT_8 (355) by adding 9. This is because Output_VAT_4_Capital_Goods (353) and
    ''' Output_VAT_4_Industrial_Input (354) sit in between.
    ''' </summary>
    Input_VAT_21 = 344
    Input_VAT_22_All_Types_of_IMFL_Foreign_Liquor = 345
    Input_VAT_8 = 346
    Labour_Service_Job_Work_Other_Charges = 347
    Non_Creditable_Purchases = 348
    Output_VAT_1_Industrial_Input = 349
    Output_VAT_20_Other_Than_HSD_Petro_Products = 350
    Output_VAT_21 = 351
    Output_VAT_22_All_Types_of_IMFL_Foreign_Liquor = 352
    Output_VAT_4_Capital_Goods = 353
    Output_VAT_4_Industrial_Input = 354
    Output_VAT_8 = 355
    Purchases_From_Registered_Dealers_No_Tax_Paid = 356
    Purchases_From_TOT_Casual_Dealer = 357
    Purchase_Tax_1 = 358
    Purchase_Tax_12_5 = 359
    Purchase_Tax_4 = 360
    Sales_Bullion_Sarafa_Dealers_Composition = 361
    Sales_Composition_Tax_0_05 = 362
    Works_Contract_Composition_Tax_0_5 = 363
    ''' <summary>
    ''' None holds 0, the value of any eTaxClassification variable that has not been assigned. An
    ''' unset classification therefore reads as None and formats as "None". Declaring it after 363
    ''' does not change its value.
    ''' </summary>
    None = 0
    ''' <summary>
    ''' VAT (364) and Exempt (365) take the first two values above 363, so the next free value is
    ''' 366. Exempt is separate from every exempt-named member above, such as Sales_Exempt (19) and
    ''' Exempt_Purchases (274).
    ''' </summary>
    VAT = 364
    ''' <summary>
    ''' Converting an integer that has no member, such as CType(366, eTaxClassification), raises no
    ''' error. [Enum].IsDefined returns False for it and ToString gives "366", so values read from
    ''' storage need that check before they are used.
    ''' </summary>
    Exempt = 365
End Enum
