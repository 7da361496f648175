''' <summary>
''' Builds the SQL text for the sales, order-review and shipping-invoice screens and passes it to
''' shared helper routines. Each routine follows the same order: open a connection, assign the
''' statement to the shared SQL1, then call a command routine. The two OD routines use ConnOpen and
''' CmdSet_For_DGV against public-schema tables. All the others use ConnOpen_SQL, bracket-quoted
''' names and N-prefixed Unicode literals, with grid queries going to CmdSet_For_DGV_SQL and lookups
''' and writes to CmdSet_For_dr_SQL. Caller text is embedded through SqlText, and caller-chosen
''' column names through SqlName.
''' </summary>
Module SQL銷售系統管理

    Friend Sub SQL_OD銷售單()

        Call ConnOpen()
        ' Every join is LEFT OUTER, so a sale order still appears when its user, employee,
        ' shipping partner, country or incoterm is missing; those columns are then NULL. The
        ' partner is joined through partner_shipping_id, so the address columns describe the
        ' delivery address, not the invoicing one.
        SQL1 = "SELECT   public.sale_order.id, public.sale_order.name AS 銷售單號, public.sale_order.client_order_ref AS 客戶訂單號, public.sale_order.state AS 訂單狀態, 
                         public.sale_order.date_order AS 下單日期, public.hr_employee.name AS 建立人員, public.sale_order.note AS 備註, public.res_partner.name AS 客戶,
                         public.res_partner.street AS 街道1, public.res_partner.street2 AS 街道2, public.res_partner.city AS 城市, public.res_partner.zip AS 郵號,
                         public.res_country.name AS 國家, public.res_partner.phone AS 電話, public.account_incoterms.code AS 國貿, public.res_partner.ship_to AS 運送到
                FROM     public.sale_order LEFT OUTER JOIN
                         public.res_users ON public.sale_order.user_id = public.res_users.id LEFT OUTER JOIN
                         public.hr_employee ON public.hr_employee.user_id = public.res_users.id LEFT OUTER JOIN  
                         public.res_partner ON public.sale_order.partner_shipping_id = public.res_partner.id LEFT OUTER JOIN 
                         public.res_country ON public.res_partner.country_id = public.res_country.id LEFT OUTER JOIN
                         public.account_incoterms ON public.sale_order.incoterm = public.account_incoterms.id
                ORDER BY public.sale_order.id ASC"

        Call CmdSet_For_DGV()

    End Sub
    Friend Sub SQL_OD()

        Call ConnOpen()
        ' Returns every partner column unfiltered, ordered by id, so the grid's column set follows
        ' the table's current schema.
        SQL1 = "SELECT * FROM public.res_partner
                ORDER BY id ASC "

        Call CmdSet_For_DGV()

    End Sub

    Friend Sub SQL_天心銷售單(轉移目標 As String)

        '----受訂控制表----
        Call ConnOpen_SQL()
        ' 還未完單 is non-NULL only for orders that have at least one detail line whose transfer
        ' column is 0 or NULL. For example, an order whose lines hold 1 and 0 gets its own number
        ' there, while an order whose lines all hold 1 gets NULL. The GROUP BY yields one row per
        ' order number, so the join never repeats a header row.
        SQL1 = "SELECT    受訂控制表.受訂單號, 受訂控制表.受訂日期, 受訂控制表.預交日期, 受訂控制表.客戶編號, 
                          受訂控制表.客戶名稱, 受訂控制表.統一編號, 受訂控制表.連絡電話, 受訂控制表.送貨地址, 受訂控制表.傳真, 
                          受訂控制表.經辦業務, 受訂控制表.交易方式, 受訂控制表.備註, 受訂控制表.幣別, 受訂控制表.匯率, 
                          QQ.受訂單號 AS 還未完單
                FROM      受訂控制表 LEFT OUTER JOIN
                         (SELECT    受訂單號
                          FROM      受訂明細表
                          WHERE    (" & SqlName(轉移目標) & " = 0) OR (" & SqlName(轉移目標) & " IS NULL)
                          GROUP BY  受訂單號) AS QQ ON 受訂控制表.受訂單號 = QQ.受訂單號
                ORDER BY  受訂控制表.受訂單號 DESC"

        Call CmdSet_For_DGV_SQL()

    End Sub
    Friend Sub SQL_天心銷售單明細(單號 As String, 轉移目標 As String)

        Call ConnOpen_SQL()
        ' 流水號 is selected twice so the grid can show it as 項次 while keeping the key column. The
        ' caller-named transfer column comes back as 已轉, the same column SQL_天心銷售單 filters and
        ' SQL_受訂明細表轉移標註 sets.
        SQL1 = "SELECT 流水號, 流水號 AS 項次, 受訂單號, 產品編號, 產品名稱, 數量, 單位, 單價, 金額, 備註, 已轉發票 AS 選擇, " & SqlName(轉移目標) & " AS 已轉, 訂單號, 貨號
                FROM   受訂明細表 WHERE 受訂單號 LIKE N'" & SqlText(單號) & "' ORDER BY 流水號"

        Call CmdSet_For_DGV_SQL()

    End Sub
    Friend Sub SQL_銷售單()

        Call ConnOpen_SQL()
        ' Lists shipping-invoice headers newest number first, using the same columns that the
        ' insert and update routines write.
        SQL1 = "SELECT  送貨單號, 客戶基本資料, 客戶名稱, 出貨日期, 經辦人員, 出貨地點, 運送到, 運送方式, 出貨方, 貿易通則, 
                        出貨備註, 貨櫃, 貨櫃ID, 貨櫃封條, 棧板數量, 製造, 品牌
                FROM    銷售發票控制表 ORDER BY 送貨單號 DESC"

        Call CmdSet_For_DGV_SQL()

    End Sub
    Friend Sub SQL_銷售單明細(單號 As String)

        Call ConnOpen_SQL()
        ' Customer Ref. comes from the review line whose 流水號 equals this line's 受定流水號. It is NULL
        ' when no such line exists, and the invoice line appears once per matching review line.
        SQL1 = "SELECT    銷售發票明細表.送貨單號 AS No, 銷售發票明細表.品名, 銷售發票明細表.描述 AS Description, 
                          訂單審查明細表.客戶訂單號 AS [Customer Ref.], 銷售發票明細表.受訂單號 AS [Line Ref.], 
                          銷售發票明細表.數量 AS Quantity, 銷售發票明細表.單價 AS [Unit Price], 銷售發票明細表.金額 AS Amount, 
                          銷售發票明細表.選擇, 銷售發票明細表.流水號, 銷售發票明細表.受定流水號, 銷售發票明細表.對方貨號 AS 件號
                FROM      銷售發票明細表 LEFT OUTER JOIN
                          訂單審查明細表 ON 銷售發票明細表.受定流水號 = 訂單審查明細表.流水號
                WHERE    (銷售發票明細表.送貨單號 LIKE N'" & SqlText(單號) & "')
                ORDER BY  銷售發票明細表.流水號"


        Call CmdSet_For_DGV_SQL()

    End Sub
    Friend Sub SQL_銷售單明細_描述()

        Call ConnOpen_SQL()
        ' Distinct description and part-number pairs from earlier invoice lines. The NOT LIKE ''
        ' test drops empty descriptions, and the IS NOT NULL test drops NULL ones.
        SQL1 = "SELECT  描述, 對方貨號  FROM  銷售發票明細表  WHERE  (描述 NOT LIKE '') AND (描述 IS NOT NULL)  GROUP BY  描述, 對方貨號"


        Call CmdSet_For_DGV_SQL()

    End Sub

    Friend Sub SQL_受訂控制表查詢(單號 As String)

        Call ConnOpen_SQL()
        ' Existence check. With no wildcard in the value, LIKE matches the exact number. SqlText
        ' only doubles quotes, so a % or _ in the value keeps its pattern meaning.
        SQL1 = "SELECT  受訂單號  FROM  受訂控制表  WHERE  (受訂單號 LIKE N'" & SqlText(單號) & "')"

        Call CmdSet_For_dr_SQL()


    End Sub
    Friend Sub SQL_受訂控制表新增(受訂單號 As String, 受訂日期 As String, 預交日期 As String, 客戶編號 As String, 客戶名稱 As String, 統一編號 As String, 連絡電話 As String, 送貨地址 As String, 傳真 As String,
                                  經辦業務 As String, 交易方式 As String, 備註 As String, 幣別 As String, 匯率 As String)

        Call ConnOpen_SQL()
        ' Every value, including dates and the exchange rate, is sent as a Unicode string literal,
        ' and any conversion is left to the column type on the server.
        SQL1 = "INSERT INTO 受訂控制表 (受訂單號, 受訂日期, 預交日期, 客戶編號, 客戶名稱, 統一編號, 連絡電話, 送貨地址, 傳真, 經辦業務, 
                            交易方式, 備註, 幣別, 匯率)
                VALUES (N'" & SqlText(受訂單號) & "', N'" & SqlText(受訂日期) & "', N'" & SqlText(預交日期) & "', N'" & SqlText(客戶編號) & "', N'" & SqlText(客戶名稱) & "', N'" & SqlText(統一編號) & "', N'" & SqlText(連絡電話) & "', 
                        N'" & SqlText(送貨地址) & "', N'" & SqlText(傳真) & "', N'" & SqlText(經辦業務) & "', N'" & SqlText(交易方式) & "', N'" & SqlText(備註) & "', N'" & SqlText(幣別) & "', N'" & SqlText(匯率) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_受訂控制表刪除(受訂單號 As String)

        Call ConnOpen_SQL()
        ' Removes only the header row. The order's detail lines are removed separately by
        ' SQL_受訂明細表刪除 using the same order number.
        SQL1 = "DELETE  受訂控制表   WHERE  (受訂單號 LIKE N'" & SqlText(受訂單號) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub

    Friend Sub SQL_受訂明細表查詢()

        Call ConnOpen_SQL()
        ' Finds detail serial numbers that contain today's yyyyMMdd stamp anywhere. They are
        ' sorted descending as text, so the first row read is the highest such serial for today,
        ' or there are no rows on a day's first entry.
        SQL1 = "SELECT  流水號  FROM  受訂明細表  WHERE  (流水號 LIKE N'%" & Format(Today, "yyyyMMdd") & "%') ORDER BY 流水號 DESC"

        Call CmdSet_For_dr_SQL()


    End Sub
    Friend Sub SQL_受訂明細表新增(流水號 As String, 受訂單號 As String, 產品編號 As String, 產品名稱 As String, 數量 As String, 單位 As String,
                               單價 As String, 金額 As String, 備註 As String, 訂單號 As String, 貨號 As String)

        Call ConnOpen_SQL()
        ' Column order in VALUES must stay aligned with the column list. Each argument is quoted
        ' with SqlText, so an apostrophe in a product name, such as O'Ring, becomes O''Ring.
        SQL1 = "INSERT INTO 受訂明細表 (流水號, 受訂單號, 產品編號, 產品名稱, 數量, 單位, 單價, 金額, 備註, 訂單號, 貨號) 
                VALUES (N'" & SqlText(流水號) & "', N'" & SqlText(受訂單號) & "', N'" & SqlText(產品編號) & "', N'" & SqlText(產品名稱) & "', N'" & SqlText(數量) & "', N'" & SqlText(單位) & "', N'" & SqlText(單價) & "', 
                        N'" & SqlText(金額) & "', N'" & SqlText(備註) & "', N'" & SqlText(訂單號) & "', N'" & SqlText(貨號) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_受訂明細表刪除(受訂單號 As String)

        Call ConnOpen_SQL()
        ' Deletes all detail lines of the order in one statement. This is keyed on the order
        ' number, not on a serial.
        SQL1 = "DELETE 受訂明細表  WHERE 受訂單號 LIKE  N'" & SqlText(受訂單號) & "'"

        Call CmdSet_For_dr_SQL()

    End Sub

    Friend Sub SQL_銷售發票控制表查詢(單號 As String)

        Call ConnOpen_SQL()
        ' Existence check on the delivery number, with the same LIKE matching rules as the other
        ' lookups.
        SQL1 = "SELECT  送貨單號  FROM  銷售發票控制表  WHERE  (送貨單號 LIKE N'" & SqlText(單號) & "')"

        Call CmdSet_For_dr_SQL()


    End Sub
    Friend Sub SQL_銷售發票控制表新增(送貨單號 As String, 客戶基本資料 As String, 客戶名稱 As String, 出貨日期 As String, 經辦人員 As String, 出貨地點 As String, 運送到 As String, 運送方式 As String, 出貨方 As String,
                                  貿易通則 As String, 出貨備註 As String, 貨櫃 As String, 貨櫃ID As String, 貨櫃封條 As String, 棧板數量 As String, 製造 As String, 品牌 As String)

        Call ConnOpen_SQL()
        ' Seventeen columns and seventeen values. Adding a field means changing this list, the
        ' update below and SQL_銷售單 together.
        SQL1 = "INSERT INTO 銷售發票控制表 (送貨單號, 客戶基本資料, 客戶名稱, 出貨日期, 經辦人員, 出貨地點, 運送到, 運送方式, 出貨方, 貿易通則, 
                                            出貨備註, 貨櫃, 貨櫃ID, 貨櫃封條, 棧板數量, 製造, 品牌)
                VALUES (N'" & SqlText(送貨單號) & "', N'" & SqlText(客戶基本資料) & "', N'" & SqlText(客戶名稱) & "', N'" & SqlText(出貨日期) & "', N'" & SqlText(經辦人員) & "', N'" & SqlText(出貨地點) & "', N'" & SqlText(運送到) & "', 
                        N'" & SqlText(運送方式) & "', N'" & SqlText(出貨方) & "', N'" & SqlText(貿易通則) & "', N'" & SqlText(出貨備註) & "', N'" & SqlText(貨櫃) & "', N'" & SqlText(貨櫃ID) & "', N'" & SqlText(貨櫃封條) & "', 
                        N'" & SqlText(棧板數量) & "', N'" & SqlText(製造) & "', N'" & SqlText(品牌) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售發票控制表修改(送貨單號 As String, 客戶基本資料 As String, 客戶名稱 As String, 出貨日期 As String, 經辦人員 As String, 出貨地點 As String, 運送到 As String, 運送方式 As String, 出貨方 As String,
                                    貿易通則 As String, 出貨備註 As String, 貨櫃 As String, 貨櫃ID As String, 貨櫃封條 As String, 棧板數量 As String, 製造 As String, 品牌 As String)

        Call ConnOpen_SQL()
        ' The delivery number appears only in WHERE, so the key itself cannot be changed here.
        ' Every other header column is overwritten, including with empty strings.
        SQL1 = "UPDATE  銷售發票控制表  SET  客戶基本資料 = N'" & SqlText(客戶基本資料) & "', 客戶名稱 = N'" & SqlText(客戶名稱) & "', 出貨日期 = N'" & SqlText(出貨日期) & "', 經辦人員 = N'" & SqlText(經辦人員) & "', 
                                             出貨地點 = N'" & SqlText(出貨地點) & "', 運送到 = N'" & SqlText(運送到) & "', 運送方式 = N'" & SqlText(運送方式) & "', 出貨方 = N'" & SqlText(出貨方) & "', 
                                             貿易通則 = N'" & SqlText(貿易通則) & "', 出貨備註 = N'" & SqlText(出貨備註) & "', 貨櫃 = N'" & SqlText(貨櫃) & "', 貨櫃ID = N'" & SqlText(貨櫃ID) & "', 
                                             貨櫃封條 = N'" & SqlText(貨櫃封條) & "', 棧板數量 = N'" & SqlText(棧板數量) & "', 製造 = N'" & SqlText(製造) & "', 品牌 = N'" & SqlText(品牌) & "'  
                WHERE  (送貨單號 LIKE N'" & SqlText(送貨單號) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售發票控制表刪除(送貨單號 As String)

        Call ConnOpen_SQL()
        ' Deletes only the header. Invoice lines are removed one serial at a time by
        ' SQL_銷售發票明細表刪除.
        SQL1 = "DELETE  銷售發票控制表  WHERE  (送貨單號 LIKE N'" & SqlText(送貨單號) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售_客戶名稱()

        Call ConnOpen_SQL()
        ' Distinct customer code and name pairs for a pick list. A NULL value groups into a single
        ' row of its own.
        SQL1 = "SELECT  客戶基本資料, 客戶名稱  FROM  銷售發票控制表 GROUP BY 客戶基本資料, 客戶名稱 ORDER BY 客戶名稱 DESC"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售_運送到()

        Call ConnOpen_SQL()
        ' Each of these lookups returns distinct previously used values of one header column,
        ' sorted descending, to fill a choice list.
        SQL1 = "SELECT  運送到  FROM  銷售發票控制表 GROUP BY 運送到 ORDER BY 運送到 DESC"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售_貿易方式()

        Call ConnOpen_SQL()
        SQL1 = "SELECT  貿易通則  FROM  銷售發票控制表 GROUP BY 貿易通則 ORDER BY 貿易通則 DESC"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售_貨櫃()

        Call ConnOpen_SQL()
        SQL1 = "SELECT  貨櫃  FROM  銷售發票控制表 GROUP BY 貨櫃 ORDER BY 貨櫃 DESC"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售_品牌()

        Call ConnOpen_SQL()
        SQL1 = "SELECT  品牌  FROM  銷售發票控制表 GROUP BY 品牌 ORDER BY 品牌 DESC"

        Call CmdSet_For_dr_SQL()

    End Sub

    Friend Sub SQL_銷售發票明細表新增(流水號 As String, 送貨單號 As String, 品名 As String, 描述 As String, 受訂單號 As String,
                               數量 As String, 單價 As String, 金額 As String, 選擇 As String, 受定流水號 As String, 對方貨號 As String)

        Call ConnOpen_SQL()
        ' 受定流水號 stores the review-line serial that SQL_銷售單明細 joins on to show the customer
        ' reference.
        SQL1 = "INSERT INTO 銷售發票明細表 (流水號, 送貨單號, 品名, 描述, 受訂單號, 數量, 單價, 金額, 選擇, 受定流水號, 對方貨號)
                VALUES (N'" & SqlText(流水號) & "', N'" & SqlText(送貨單號) & "', N'" & SqlText(品名) & "', N'" & SqlText(描述) & "', N'" & SqlText(受訂單號) & "', N'" & SqlText(數量) & "', N'" & SqlText(單價) & "', 
                        N'" & SqlText(金額) & "', N'" & SqlText(選擇) & "', N'" & SqlText(受定流水號) & "', N'" & SqlText(對方貨號) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售發票明細表修改(流水號 As String, 描述 As String)

        Call ConnOpen_SQL()
        ' Only the description is updated, so the other values keep what was set at insert.
        SQL1 = "UPDATE 銷售發票明細表 SET 描述 = N'" & SqlText(描述) & "' WHERE 流水號 LIKE N'" & SqlText(流水號) & "'"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售發票明細表查詢()

        Call ConnOpen_SQL()
        ' Same daily-serial search as SQL_受訂明細表查詢, but over invoice lines.
        SQL1 = "SELECT  流水號  FROM  銷售發票明細表  WHERE  (流水號 LIKE N'%" & Format(Today, "yyyyMMdd") & "%') ORDER BY 流水號 DESC"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_銷售發票明細表刪除(流水號 As String)

        Call ConnOpen_SQL()
        SQL1 = "DELETE 銷售發票明細表 WHERE 流水號 LIKE N'" & SqlText(流水號) & "'"

        Call CmdSet_For_dr_SQL()

    End Sub

    Friend Sub SQL_受訂明細表轉移標註(流水號 As String, 已轉發票 As String, 轉移目標 As String)

        Call ConnOpen_SQL()
        ' The flag is written into whichever column 轉移目標 names, bracket-quoted by SqlName. The
        ' same name must be passed to SQL_天心銷售單 and SQL_天心銷售單明細 so the unfinished marker and the
        ' 已轉 column reflect this flag.
        SQL1 = "UPDATE  受訂明細表  SET  " & SqlName(轉移目標) & " = N'" & SqlText(已轉發票) & "'  WHERE  (流水號 LIKE N'" & SqlText(流水號) & "')"

        Call CmdSet_For_dr_SQL()


    End Sub

    Friend Sub SQL_訂單控制表()

        Call ConnOpen_SQL()
        ' Review headers newest customer order first, including the four approval columns and the
        ' general manager field.
        SQL1 = "SELECT  客戶訂單, 客戶名稱, 接收日期, 訂單效期, 交運條件, 付款條件, 業務審批, 生管審批, 製造審批, 品保審批, 總經理
                FROM    訂單審查控制表  ORDER BY   客戶訂單 DESC"

        Call CmdSet_For_DGV_SQL()

    End Sub
    Friend Sub SQL_訂單明細表(單號 As String)

        Call ConnOpen_SQL()
        ' WW and QQ each collect distinct product and value pairs from every review line with a
        ' non-empty drawing number or part number. That lets a line with those fields blank still
        ' show them from another line of the same 天心品名. If a product has two different part
        ' numbers, each of its lines appears twice. 流水號 is selected both as No and under its own
        ' name.
        SQL1 = "SELECT  訂單審查明細表.流水號 AS No, 訂單審查明細表.天心品名 AS 品名, QQ.件號, WW.圖面編號, 訂單審查明細表.數量, 
                        訂單審查明細表.單價, 訂單審查明細表.交期, 訂單審查明細表.外包製程, 訂單審查明細表.材料, 
                        訂單審查明細表.標準製造程序, 訂單審查明細表.射蠟模具, 訂單審查明細表.CNC程式, 訂單審查明細表.使用量具, 
                        訂單審查明細表.量測設備, 訂單審查明細表.標準檢驗程序, 訂單審查明細表.流水號, 訂單審查明細表.選擇
                FROM    訂單審查明細表 LEFT OUTER JOIN
                       (SELECT    天心品名, 圖面編號
                        FROM      訂單審查明細表 AS 訂單審查明細表_2
                        WHERE    (圖面編號 NOT LIKE '') AND (圖面編號 IS NOT NULL)
                        GROUP BY  天心品名, 圖面編號) AS WW ON 訂單審查明細表.天心品名 = WW.天心品名 LEFT OUTER JOIN
                       (SELECT    天心品名, 件號
                        FROM      訂單審查明細表 AS 訂單審查明細表_1
                        WHERE    (件號 NOT LIKE '') AND (件號 IS NOT NULL)
                        GROUP BY  天心品名, 件號) AS QQ ON 訂單審查明細表.天心品名 = QQ.天心品名
                WHERE  (訂單審查明細表.客戶訂單號 LIKE N'" & SqlText(單號) & "')"


        Call CmdSet_For_DGV_SQL()

    End Sub

    Friend Sub SQL_訂單控制表查詢(單號 As String)

        Call ConnOpen_SQL()
        ' Existence check on the customer order number.
        SQL1 = "SELECT  客戶訂單  FROM  訂單審查控制表  WHERE  (客戶訂單 LIKE N'" & SqlText(單號) & "')"

        Call CmdSet_For_dr_SQL()


    End Sub
    Friend Sub SQL_訂單控制表新增(客戶訂單 As String, 客戶名稱 As String, 接收日期 As String, 訂單效期 As String, 交運條件 As String,
                           付款條件 As String, 業務審批 As String, 生管審批 As String, 製造審批 As String, 品保審批 As String, 總經理 As String)

        Call ConnOpen_SQL()
        ' Eleven columns and eleven values, in the same order as the grid query above.
        SQL1 = "INSERT INTO 訂單審查控制表 (客戶訂單, 客戶名稱, 接收日期, 訂單效期, 交運條件, 付款條件, 業務審批, 生管審批, 製造審批, 品保審批, 總經理)
                VALUES (N'" & SqlText(客戶訂單) & "', N'" & SqlText(客戶名稱) & "', N'" & SqlText(接收日期) & "', N'" & SqlText(訂單效期) & "', N'" & SqlText(交運條件) & "', N'" & SqlText(付款條件) & "', N'" & SqlText(業務審批) & "', 
                        N'" & SqlText(生管審批) & "', N'" & SqlText(製造審批) & "', N'" & SqlText(品保審批) & "', N'" & SqlText(總經理) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_訂單控制表修改(客戶訂單 As String, 客戶名稱 As String, 接收日期 As String, 訂單效期 As String, 交運條件 As String,
                           付款條件 As String, 業務審批 As String, 生管審批 As String, 製造審批 As String, 品保審批 As String, 總經理 As String)

        Call ConnOpen_SQL()
        ' The customer order number is used only as the key, so it stays unchanged.
        SQL1 = "UPDATE  訂單審查控制表  SET  客戶名稱 = N'" & SqlText(客戶名稱) & "', 接收日期 = N'" & SqlText(接收日期) & "', 訂單效期 = N'" & SqlText(訂單效期) & "', 交運條件 = N'" & SqlText(交運條件) & "', 
                                             付款條件 = N'" & SqlText(付款條件) & "', 業務審批 = N'" & SqlText(業務審批) & "', 生管審批 = N'" & SqlText(生管審批) & "', 製造審批 = N'" & SqlText(製造審批) & "', 
                                             品保審批 = N'" & SqlText(品保審批) & "', 總經理 = N'" & SqlText(總經理) & "'  
                WHERE  (客戶訂單 LIKE N'" & SqlText(客戶訂單) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_訂單_客戶名稱()

        Call ConnOpen_SQL()
        ' Distinct values for the customer, delivery-term and payment-term choice lists, sorted
        ' descending.
        SQL1 = "SELECT  客戶名稱  FROM  訂單審查控制表 GROUP BY 客戶名稱 ORDER BY 客戶名稱 DESC"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_訂單_交運條件()

        Call ConnOpen_SQL()
        SQL1 = "SELECT  交運條件  FROM  訂單審查控制表 GROUP BY 交運條件 ORDER BY 交運條件 DESC"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_訂單_付款條件()

        Call ConnOpen_SQL()
        SQL1 = "SELECT  付款條件  FROM  訂單審查控制表 GROUP BY 付款條件 ORDER BY 付款條件 DESC"

        Call CmdSet_For_dr_SQL()

    End Sub

    Friend Sub SQL_訂單控制表重複檢查(單號 As String, 客戶訂單號 As String)

        Call ConnOpen_SQL()
        ' Returns rows only when a review line already links this sales order number to this
        ' customer order. An empty result means the pair is not yet present.
        SQL1 = "SELECT  受訂單號  FROM  訂單審查明細表  WHERE  (受訂單號 LIKE N'" & SqlText(單號) & "') AND (客戶訂單號 LIKE N'" & SqlText(客戶訂單號) & "')"

        Call CmdSet_For_dr_SQL()


    End Sub
    Friend Sub SQL_訂單明細表新增(流水號 As String, 客戶訂單號 As String, 天心品名 As String, 件號 As String, 圖面編號 As String, 數量 As String, 單價 As String,
                           交期 As String, 外包製程 As String, 材料 As String, 標準製造程序 As String, 射蠟模具 As String, CNC程式 As String, 使用量具 As String,
                           量測設備 As String, 標準檢驗程序 As String, 受訂單號 As String)

        Call ConnOpen_SQL()
        ' 受訂單號 is written here once. The update routine below does not include it, so the link to
        ' the sales order set at insert stays as is.
        SQL1 = "INSERT INTO 訂單審查明細表 (流水號, 客戶訂單號, 天心品名, 件號, 圖面編號, 數量, 單價, 交期, 外包製程, 材料, 標準製造程序, 射蠟模具, CNC程式, 
                                            使用量具, 量測設備, 標準檢驗程序, 受訂單號)
                VALUES (N'" & SqlText(流水號) & "', N'" & SqlText(客戶訂單號) & "', N'" & SqlText(天心品名) & "', N'" & SqlText(件號) & "', N'" & SqlText(圖面編號) & "', N'" & SqlText(數量) & "', N'" & SqlText(單價) & "', 
                        N'" & SqlText(交期) & "', N'" & SqlText(外包製程) & "', N'" & SqlText(材料) & "', N'" & SqlText(標準製造程序) & "', N'" & SqlText(射蠟模具) & "', N'" & SqlText(CNC程式) & "', N'" & SqlText(使用量具) & "', 
                        N'" & SqlText(量測設備) & "', N'" & SqlText(標準檢驗程序) & "', N'" & SqlText(受訂單號) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_訂單明細表修改(流水號 As String, 客戶訂單號 As String, 天心品名 As String, 件號 As String, 圖面編號 As String, 數量 As String, 單價 As String, 
                           交期 As String, 外包製程 As String, 材料 As String, 標準製造程序 As String, 射蠟模具 As String, CNC程式 As String, 使用量具 As String, 
                           量測設備 As String, 標準檢驗程序 As String)

        Call ConnOpen_SQL()
        ' Matched by serial alone. Every listed field is overwritten, while 受訂單號 is left
        ' untouched.
        SQL1 = "UPDATE  訂單審查明細表  SET  客戶訂單號 = N'" & SqlText(客戶訂單號) & "', 天心品名 = N'" & SqlText(天心品名) & "', 件號 = N'" & SqlText(件號) & "', 圖面編號 = N'" & SqlText(圖面編號) & "', 
                                             數量 = N'" & SqlText(數量) & "', 單價 = N'" & SqlText(單價) & "', 交期 = N'" & SqlText(交期) & "', 外包製程 = N'" & SqlText(外包製程) & "', 
                                             材料 = N'" & SqlText(材料) & "', 標準製造程序 = N'" & SqlText(標準製造程序) & "', 射蠟模具 = N'" & SqlText(射蠟模具) & "', CNC程式 = N'" & SqlText(CNC程式) & "', 
                                             使用量具 = N'" & SqlText(使用量具) & "', 量測設備 = N'" & SqlText(量測設備) & "', 標準檢驗程序 = N'" & SqlText(標準檢驗程序) & "' 
                WHERE  (流水號 LIKE N'" & SqlText(流水號) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub
    Friend Sub SQL_訂單明細表刪除(流水號 As String, 客戶訂單號 As String)

        Call ConnOpen_SQL()
        ' Both the serial and the customer order must match, so a serial under a different
        ' customer order is not deleted.
        SQL1 = "DELETE  訂單審查明細表 WHERE  (流水號 LIKE N'" & SqlText(流水號) & "') AND (客戶訂單號 LIKE N'" & SqlText(客戶訂單號) & "')"

        Call CmdSet_For_dr_SQL()


    End Sub
    Friend Sub SQL_訂單控制表刪除(客戶訂單 As String)

        Call ConnOpen_SQL()
        ' Removes only the review header. Its lines are removed one at a time by SQL_訂單明細表刪除.
        SQL1 = "DELETE  訂單審查控制表   WHERE  (客戶訂單 LIKE N'" & SqlText(客戶訂單) & "')"

        Call CmdSet_For_dr_SQL()

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value stays inside its N'...' literal. For example, A'B
    ''' becomes A''B. The statement text is the only place values are passed.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Wraps a column name in brackets and doubles any closing bracket, so a]b becomes [a]]b]. This
    ''' keeps a caller-chosen name a single identifier.
    ''' </summary>
    Private Function SqlName(value As String) As String
        Return "[" & Replace(value, "]", "]]") & "]"
    End Function

End Module
