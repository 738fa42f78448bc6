Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_frm_Main_GS))
        '
        'DB관리ToolStripMenuItem
        '
        Me.DB관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.사용자관리ToolStripMenuItem, Me.기준데이타관리ToolStripMenuItem, Me.정보목록관리ToolStripMenuItem, Me.ToolStripMenuItemCODE_T, Me.상세부품및재질관리ToolStripMenuItem, Me.표준특성커브관리ToolStripMenuItem, Me.표준특석커브일괄생성ToolStripMenuItem, Me.비표준특성커브관리ToolStripMenuItem, Me.성능커브관리ToolStripMenuItem, Me.특성커브만들기ToolStripMenuItem, Me.상품Spec관리ToolStripMenuItem})
        Me.DB관리ToolStripMenuItem.Name = "DB관리ToolStripMenuItem"
        Me.DB관리ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.DB관리ToolStripMenuItem.Tag = "992000"
        Me.DB관리ToolStripMenuItem.Text = "DB관리"
        '
        '사용자관리ToolStripMenuItem
        '
        Me.사용자관리ToolStripMenuItem.Name = "사용자관리ToolStripMenuItem"
        Me.사용자관리ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.사용자관리ToolStripMenuItem.Tag = "991010"
        Me.사용자관리ToolStripMenuItem.Text = "사용자관리"
        '
        '기준데이타관리ToolStripMenuItem
        '
        Me.기준데이타관리ToolStripMenuItem.Name = "기준데이타관리ToolStripMenuItem"
        Me.기준데이타관리ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.기준데이타관리ToolStripMenuItem.Tag = "992010"
        Me.기준데이타관리ToolStripMenuItem.Text = "기준데이타관리"
        '
        '정보목록관리ToolStripMenuItem
        '
        Me.정보목록관리ToolStripMenuItem.Name = "정보목록관리ToolStripMenuItem"
        Me.정보목록관리ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.정보목록관리ToolStripMenuItem.Tag = "992080"
        Me.정보목록관리ToolStripMenuItem.Text = "정보목록관리"
        '
        'ToolStripMenuItemCODE_T
        '
        Me.ToolStripMenuItemCODE_T.Name = "ToolStripMenuItemCODE_T"
        Me.ToolStripMenuItemCODE_T.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItemCODE_T.Tag = "992020"
        Me.ToolStripMenuItemCODE_T.Text = "CODE_T 관리"
        '
        '상세부품및재질관리ToolStripMenuItem
        '
        Me.상세부품및재질관리ToolStripMenuItem.Name = "상세부품및재질관리ToolStripMenuItem"
        Me.상세부품및재질관리ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.상세부품및재질관리ToolStripMenuItem.Text = "상세부품및재질관리"
        '
        '표준특성커브관리ToolStripMenuItem
        '
        Me.표준특성커브관리ToolStripMenuItem.Name = "표준특성커브관리ToolStripMenuItem"
        Me.표준특성커브관리ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.표준특성커브관리ToolStripMenuItem.Tag = "992030"
        Me.표준특성커브관리ToolStripMenuItem.Text = "표준특성커브작성"
        '
        '표준특석커브일괄생성ToolStripMenuItem
        '
        Me.표준특석커브일괄생성ToolStripMenuItem.Name = "표준특석커브일괄생성ToolStripMenuItem"
        Me.표준특석커브일괄생성ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.표준특석커브일괄생성ToolStripMenuItem.Tag = "992040"
        Me.표준특석커브일괄생성ToolStripMenuItem.Text = "표준 특성커브 일괄생성"
        '
        '비표준특성커브관리ToolStripMenuItem
        '
        Me.비표준특성커브관리ToolStripMenuItem.Name = "비표준특성커브관리ToolStripMenuItem"
        Me.비표준특성커브관리ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.비표준특성커브관리ToolStripMenuItem.Tag = "992050"
        Me.비표준특성커브관리ToolStripMenuItem.Text = "비표준특성커브관리"
        '
        '성능커브관리ToolStripMenuItem
        '
        Me.성능커브관리ToolStripMenuItem.Name = "성능커브관리ToolStripMenuItem"
        Me.성능커브관리ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.성능커브관리ToolStripMenuItem.Tag = "992060"
        Me.성능커브관리ToolStripMenuItem.Text = "성능커브관리(커브비교)"
        '
        '특성커브만들기ToolStripMenuItem
        '
        Me.특성커브만들기ToolStripMenuItem.Name = "특성커브만들기ToolStripMenuItem"
        Me.특성커브만들기ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.특성커브만들기ToolStripMenuItem.Tag = "992070"
        Me.특성커브만들기ToolStripMenuItem.Text = "특성커브만들기"
        '
        '상품Spec관리ToolStripMenuItem
        '
        Me.상품Spec관리ToolStripMenuItem.Name = "상품Spec관리ToolStripMenuItem"
        Me.상품Spec관리ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.상품Spec관리ToolStripMenuItem.Text = "상품 Spec관리"
        '
        '온라인ToolStripMenuItem
        '
        Me.온라인ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.홈페이지자료실등록ToolStripMenuItem, Me.견적요청확인ToolStripMenuItem, Me.AS요청확인ToolStripMenuItem, Me.사용자메세지관리ToolStripMenuItem, Me.사용자메세지관리내부용ToolStripMenuItem})
        Me.온라인ToolStripMenuItem.Name = "온라인ToolStripMenuItem"
        Me.온라인ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.온라인ToolStripMenuItem.Tag = "993000"
        Me.온라인ToolStripMenuItem.Text = "온라인"
        '
        '홈페이지자료실등록ToolStripMenuItem
        '
        Me.홈페이지자료실등록ToolStripMenuItem.Name = "홈페이지자료실등록ToolStripMenuItem"
        Me.홈페이지자료실등록ToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.홈페이지자료실등록ToolStripMenuItem.Tag = "993010"
        Me.홈페이지자료실등록ToolStripMenuItem.Text = "홈페이지자료실관리"
        '
        '견적요청확인ToolStripMenuItem
        '
        Me.견적요청확인ToolStripMenuItem.Name = "견적요청확인ToolStripMenuItem"
        Me.견적요청확인ToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.견적요청확인ToolStripMenuItem.Tag = "993020"
        Me.견적요청확인ToolStripMenuItem.Text = "견적요청확인"
        '
        'AS요청확인ToolStripMenuItem
        '
        Me.AS요청확인ToolStripMenuItem.Name = "AS요청확인ToolStripMenuItem"
        Me.AS요청확인ToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.AS요청확인ToolStripMenuItem.Tag = "993030"
        Me.AS요청확인ToolStripMenuItem.Text = "AS 요청확인"
        '
        '사용자메세지관리ToolStripMenuItem
        '
        Me.사용자메세지관리ToolStripMenuItem.Name = "사용자메세지관리ToolStripMenuItem"
        Me.사용자메세지관리ToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.사용자메세지관리ToolStripMenuItem.Text = "사용자메세지관리(외부용)"
        '
        '사용자메세지관리내부용ToolStripMenuItem
        '
        Me.사용자메세지관리내부용ToolStripMenuItem.Name = "사용자메세지관리내부용ToolStripMenuItem"
        Me.사용자메세지관리내부용ToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.사용자메세지관리내부용ToolStripMenuItem.Text = "사용자메세지관리(내부용)"
        '
        '개발자관리ToolStripMenuItem
        '
        Me.개발자관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.프로그램업그레이드ToolStripMenuItem, Me.고객용프로그램업그레이드ToolStripMenuItem, Me.고객DB업그레이드ToolStripMenuItem, Me.표준도면홈페이지ToolStripMenuItem, Me.도면자동생성실행개발ToolStripMenuItem, Me.도면자동생성실행개발주문서ToolStripMenuItem, Me.커브생성유틸ToolStripMenuItem, Me.특성커브만들기2ToolStripMenuItem})
        Me.개발자관리ToolStripMenuItem.Name = "개발자관리ToolStripMenuItem"
        Me.개발자관리ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.개발자관리ToolStripMenuItem.Tag = "994000"
        Me.개발자관리ToolStripMenuItem.Text = "개발자관리"
        '
        '프로그램업그레이드ToolStripMenuItem
        '
        Me.프로그램업그레이드ToolStripMenuItem.Name = "프로그램업그레이드ToolStripMenuItem"
        Me.프로그램업그레이드ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.프로그램업그레이드ToolStripMenuItem.Tag = "994030"
        Me.프로그램업그레이드ToolStripMenuItem.Text = "프로그램업그레이드"
        '
        '고객용프로그램업그레이드ToolStripMenuItem
        '
        Me.고객용프로그램업그레이드ToolStripMenuItem.Name = "고객용프로그램업그레이드ToolStripMenuItem"
        Me.고객용프로그램업그레이드ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.고객용프로그램업그레이드ToolStripMenuItem.Text = "고객용프로그램업그레이드"
        '
        '고객DB업그레이드ToolStripMenuItem
        '
        Me.고객DB업그레이드ToolStripMenuItem.Name = "고객DB업그레이드ToolStripMenuItem"
        Me.고객DB업그레이드ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.고객DB업그레이드ToolStripMenuItem.Tag = "994010"
        Me.고객DB업그레이드ToolStripMenuItem.Text = "고객 DB 업그레이드"
        '
        '표준도면홈페이지ToolStripMenuItem
        '
        Me.표준도면홈페이지ToolStripMenuItem.Name = "표준도면홈페이지ToolStripMenuItem"
        Me.표준도면홈페이지ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.표준도면홈페이지ToolStripMenuItem.Tag = "994040"
        Me.표준도면홈페이지ToolStripMenuItem.Text = "표준도면 => 홈페이지"
        '
        '도면자동생성실행개발ToolStripMenuItem
        '
        Me.도면자동생성실행개발ToolStripMenuItem.Name = "도면자동생성실행개발ToolStripMenuItem"
        Me.도면자동생성실행개발ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.도면자동생성실행개발ToolStripMenuItem.Tag = "994050"
        Me.도면자동생성실행개발ToolStripMenuItem.Text = "도면자동생성실행(개발)"
        '
        '도면자동생성실행개발주문서ToolStripMenuItem
        '
        Me.도면자동생성실행개발주문서ToolStripMenuItem.Name = "도면자동생성실행개발주문서ToolStripMenuItem"
        Me.도면자동생성실행개발주문서ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.도면자동생성실행개발주문서ToolStripMenuItem.Text = "도면자동생성실행(개발)주문서"
        '
        '커브생성유틸ToolStripMenuItem
        '
        Me.커브생성유틸ToolStripMenuItem.Name = "커브생성유틸ToolStripMenuItem"
        Me.커브생성유틸ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.커브생성유틸ToolStripMenuItem.Tag = "994060"
        Me.커브생성유틸ToolStripMenuItem.Text = "특성커브만들기1"
        '
        '특성커브만들기2ToolStripMenuItem
        '
        Me.특성커브만들기2ToolStripMenuItem.Name = "특성커브만들기2ToolStripMenuItem"
        Me.특성커브만들기2ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.특성커브만들기2ToolStripMenuItem.Tag = "994080"
        Me.특성커브만들기2ToolStripMenuItem.Text = "특성커브만들기2"
        '
        '영업ToolStripMenuItem
        '
        Me.영업ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.견적서관리ToolStripMenuItem, Me.주문사양서관리ToolStripMenuItem, Me.고객관리ToolStripMenuItem, Me.수주관리ToolStripMenuItem, Me.toolStripSeparator15, Me.영업자료관리ToolStripMenuItem, Me.toolStripSeparator18, Me.일정관리ToolStripMenuItem, Me.toolStripSeparator10, Me.통계2ToolStripMenuItem})
        Me.영업ToolStripMenuItem.Name = "영업ToolStripMenuItem"
        Me.영업ToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.영업ToolStripMenuItem.Tag = "GS"
        Me.영업ToolStripMenuItem.Text = "영업(&S)"
        '
        '견적서관리ToolStripMenuItem
        '
        Me.견적서관리ToolStripMenuItem.Name = "견적서관리ToolStripMenuItem"
        Me.견적서관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.견적서관리ToolStripMenuItem.Tag = "101050"
        Me.견적서관리ToolStripMenuItem.Text = "견적서관리"
        Me.견적서관리ToolStripMenuItem.ToolTipText = "견적서관리"
        '
        '주문사양서관리ToolStripMenuItem
        '
        Me.주문사양서관리ToolStripMenuItem.Name = "주문사양서관리ToolStripMenuItem"
        Me.주문사양서관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.주문사양서관리ToolStripMenuItem.Tag = "101060"
        Me.주문사양서관리ToolStripMenuItem.Text = "주문사양서관리"
        '
        '고객관리ToolStripMenuItem
        '
        Me.고객관리ToolStripMenuItem.Name = "고객관리ToolStripMenuItem"
        Me.고객관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.고객관리ToolStripMenuItem.Tag = "101040"
        Me.고객관리ToolStripMenuItem.Text = "고객관리"
        '
        '수주관리ToolStripMenuItem
        '
        Me.수주관리ToolStripMenuItem.Name = "수주관리ToolStripMenuItem"
        Me.수주관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.수주관리ToolStripMenuItem.Tag = "101000"
        Me.수주관리ToolStripMenuItem.Text = "수주출하관리"
        '
        'toolStripSeparator15
        '
        Me.toolStripSeparator15.Name = "toolStripSeparator15"
        Me.toolStripSeparator15.Size = New System.Drawing.Size(155, 6)
        '
        '영업자료관리ToolStripMenuItem
        '
        Me.영업자료관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.납품실적서관리ToolStripMenuItem, Me.매출증권관리ToolStripMenuItem, Me.내용증명관리ToolStripMenuItem, Me.출하및계산서확인ToolStripMenuItem, Me.입찰및현성일정관리ToolStripMenuItem, Me.입찰및현설일정등록ToolStripMenuItem, Me.단가관리ToolStripMenuItem})
        Me.영업자료관리ToolStripMenuItem.Name = "영업자료관리ToolStripMenuItem"
        Me.영업자료관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.영업자료관리ToolStripMenuItem.Tag = "106000"
        Me.영업자료관리ToolStripMenuItem.Text = "영업자료관리"
        '
        '납품실적서관리ToolStripMenuItem
        '
        Me.납품실적서관리ToolStripMenuItem.Name = "납품실적서관리ToolStripMenuItem"
        Me.납품실적서관리ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.납품실적서관리ToolStripMenuItem.Tag = "106010"
        Me.납품실적서관리ToolStripMenuItem.Text = "납품실적서관리"
        '
        '매출증권관리ToolStripMenuItem
        '
        Me.매출증권관리ToolStripMenuItem.Name = "매출증권관리ToolStripMenuItem"
        Me.매출증권관리ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.매출증권관리ToolStripMenuItem.Tag = "106020"
        Me.매출증권관리ToolStripMenuItem.Text = "매출증권관리"
        '
        '내용증명관리ToolStripMenuItem
        '
        Me.내용증명관리ToolStripMenuItem.Name = "내용증명관리ToolStripMenuItem"
        Me.내용증명관리ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.내용증명관리ToolStripMenuItem.Tag = "106030"
        Me.내용증명관리ToolStripMenuItem.Text = "내용증명관리"
        '
        '출하및계산서확인ToolStripMenuItem
        '
        Me.출하및계산서확인ToolStripMenuItem.Name = "출하및계산서확인ToolStripMenuItem"
        Me.출하및계산서확인ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.출하및계산서확인ToolStripMenuItem.Tag = "106040"
        Me.출하및계산서확인ToolStripMenuItem.Text = "출하및계산서확인"
        '
        '입찰및현성일정관리ToolStripMenuItem
        '
        Me.입찰및현성일정관리ToolStripMenuItem.Name = "입찰및현성일정관리ToolStripMenuItem"
        Me.입찰및현성일정관리ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.입찰및현성일정관리ToolStripMenuItem.Tag = "106050"
        Me.입찰및현성일정관리ToolStripMenuItem.Text = "입찰및현성일정관리"
        '
        '입찰및현설일정등록ToolStripMenuItem
        '
        Me.입찰및현설일정등록ToolStripMenuItem.Name = "입찰및현설일정등록ToolStripMenuItem"
        Me.입찰및현설일정등록ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.입찰및현설일정등록ToolStripMenuItem.Tag = "106060"
        Me.입찰및현설일정등록ToolStripMenuItem.Text = "입찰및현설일정등록"
        '
        '단가관리ToolStripMenuItem
        '
        Me.단가관리ToolStripMenuItem.Name = "단가관리ToolStripMenuItem"
        Me.단가관리ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.단가관리ToolStripMenuItem.Tag = "106070"
        Me.단가관리ToolStripMenuItem.Text = "단가관리"
        '
        'toolStripSeparator18
        '
        Me.toolStripSeparator18.Name = "toolStripSeparator18"
        Me.toolStripSeparator18.Size = New System.Drawing.Size(155, 6)
        '
        '일정관리ToolStripMenuItem
        '
        Me.일정관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.일정등록ToolStripMenuItem, Me.월별일정확인ToolStripMenuItem, Me.영업활동계획ToolStripMenuItem})
        Me.일정관리ToolStripMenuItem.Name = "일정관리ToolStripMenuItem"
        Me.일정관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.일정관리ToolStripMenuItem.Tag = "107000"
        Me.일정관리ToolStripMenuItem.Text = "일정관리"
        '
        '일정등록ToolStripMenuItem
        '
        Me.일정등록ToolStripMenuItem.Name = "일정등록ToolStripMenuItem"
        Me.일정등록ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.일정등록ToolStripMenuItem.Tag = "107010"
        Me.일정등록ToolStripMenuItem.Text = "일정등록"
        '
        '월별일정확인ToolStripMenuItem
        '
        Me.월별일정확인ToolStripMenuItem.Name = "월별일정확인ToolStripMenuItem"
        Me.월별일정확인ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.월별일정확인ToolStripMenuItem.Tag = "107020"
        Me.월별일정확인ToolStripMenuItem.Text = "월별일정확인"
        '
        '영업활동계획ToolStripMenuItem
        '
        Me.영업활동계획ToolStripMenuItem.Name = "영업활동계획ToolStripMenuItem"
        Me.영업활동계획ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.영업활동계획ToolStripMenuItem.Tag = "107030"
        Me.영업활동계획ToolStripMenuItem.Text = "영업활동계획관리"
        '
        'toolStripSeparator10
        '
        Me.toolStripSeparator10.Name = "toolStripSeparator10"
        Me.toolStripSeparator10.Size = New System.Drawing.Size(155, 6)
        '
        '통계2ToolStripMenuItem
        '
        Me.통계2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.계약매출현황ToolStripMenuItem, Me.업체별미납현황ToolStripMenuItem, Me.월별미납현황ToolStripMenuItem, Me.년매출종합보고서ToolStripMenuItem, Me.영업부월간실적ToolStripMenuItem, Me.영업부출고지역AS통계ToolStripMenuItem})
        Me.통계2ToolStripMenuItem.Name = "통계2ToolStripMenuItem"
        Me.통계2ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.통계2ToolStripMenuItem.Tag = "105000"
        Me.통계2ToolStripMenuItem.Text = "영업통계"
        '
        '계약매출현황ToolStripMenuItem
        '
        Me.계약매출현황ToolStripMenuItem.Name = "계약매출현황ToolStripMenuItem"
        Me.계약매출현황ToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.계약매출현황ToolStripMenuItem.Tag = "105010"
        Me.계약매출현황ToolStripMenuItem.Text = "계약매출현황"
        '
        '업체별미납현황ToolStripMenuItem
        '
        Me.업체별미납현황ToolStripMenuItem.Name = "업체별미납현황ToolStripMenuItem"
        Me.업체별미납현황ToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.업체별미납현황ToolStripMenuItem.Tag = "105020"
        Me.업체별미납현황ToolStripMenuItem.Text = "업체별미납현황"
        '
        '월별미납현황ToolStripMenuItem
        '
        Me.월별미납현황ToolStripMenuItem.Name = "월별미납현황ToolStripMenuItem"
        Me.월별미납현황ToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.월별미납현황ToolStripMenuItem.Tag = "105030"
        Me.월별미납현황ToolStripMenuItem.Text = "월별미납현황"
        '
        '년매출종합보고서ToolStripMenuItem
        '
        Me.년매출종합보고서ToolStripMenuItem.Name = "년매출종합보고서ToolStripMenuItem"
        Me.년매출종합보고서ToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.년매출종합보고서ToolStripMenuItem.Tag = "105040"
        Me.년매출종합보고서ToolStripMenuItem.Text = "년매출종합보고서"
        '
        '영업부월간실적ToolStripMenuItem
        '
        Me.영업부월간실적ToolStripMenuItem.Name = "영업부월간실적ToolStripMenuItem"
        Me.영업부월간실적ToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.영업부월간실적ToolStripMenuItem.Tag = "105050"
        Me.영업부월간실적ToolStripMenuItem.Text = "영업부월간실적"
        '
        '영업부출고지역AS통계ToolStripMenuItem
        '
        Me.영업부출고지역AS통계ToolStripMenuItem.Name = "영업부출고지역AS통계ToolStripMenuItem"
        Me.영업부출고지역AS통계ToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.영업부출고지역AS통계ToolStripMenuItem.Tag = "105060"
        Me.영업부출고지역AS통계ToolStripMenuItem.Text = "영업부출고/지역/AS통계"
        '
        'ASToolStripMenuItem
        '
        Me.ASToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AS접수관리ToolStripMenuItem, Me.유상및공사접수관리ToolStripMenuItem, Me.AS처리일정ToolStripMenuItem, Me.AS팀업무일정ToolStripMenuItem})
        Me.ASToolStripMenuItem.Name = "ASToolStripMenuItem"
        Me.ASToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ASToolStripMenuItem.Tag = "GS"
        Me.ASToolStripMenuItem.Text = "A/S (&A)"
        '
        'AS접수관리ToolStripMenuItem
        '
        Me.AS접수관리ToolStripMenuItem.Name = "AS접수관리ToolStripMenuItem"
        Me.AS접수관리ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AS접수관리ToolStripMenuItem.Tag = "200010"
        Me.AS접수관리ToolStripMenuItem.Text = "AS접수관리"
        '
        '유상및공사접수관리ToolStripMenuItem
        '
        Me.유상및공사접수관리ToolStripMenuItem.Name = "유상및공사접수관리ToolStripMenuItem"
        Me.유상및공사접수관리ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.유상및공사접수관리ToolStripMenuItem.Tag = "200020"
        Me.유상및공사접수관리ToolStripMenuItem.Text = "유상및공사접수관리"
        '
        'AS처리일정ToolStripMenuItem
        '
        Me.AS처리일정ToolStripMenuItem.Name = "AS처리일정ToolStripMenuItem"
        Me.AS처리일정ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AS처리일정ToolStripMenuItem.Tag = "200030"
        Me.AS처리일정ToolStripMenuItem.Text = "AS처리일정"
        '
        'AS팀업무일정ToolStripMenuItem
        '
        Me.AS팀업무일정ToolStripMenuItem.Name = "AS팀업무일정ToolStripMenuItem"
        Me.AS팀업무일정ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AS팀업무일정ToolStripMenuItem.Tag = "200040"
        Me.AS팀업무일정ToolStripMenuItem.Text = "AS팀업무일정"
        '
        '연구소ToolStripMenuItem
        '
        Me.연구소ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AMCA관리ToolStripMenuItem, Me.연구소문서관리ToolStripMenuItem})
        Me.연구소ToolStripMenuItem.Name = "연구소ToolStripMenuItem"
        Me.연구소ToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.연구소ToolStripMenuItem.Tag = "GS"
        Me.연구소ToolStripMenuItem.Text = "연구소"
        '
        'AMCA관리ToolStripMenuItem
        '
        Me.AMCA관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AMCABASEDATAToolStripMenuItem, Me.암카카다로그생성_ToolStripMenuItem, Me.AMCAFEG관리ToolStripMenuItem, Me.암카카다로그생성_OLDToolStripMenuItem})
        Me.AMCA관리ToolStripMenuItem.Name = "AMCA관리ToolStripMenuItem"
        Me.AMCA관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AMCA관리ToolStripMenuItem.Tag = "251000"
        Me.AMCA관리ToolStripMenuItem.Text = "AMCA 관리"
        '
        'AMCABASEDATAToolStripMenuItem
        '
        Me.AMCABASEDATAToolStripMenuItem.Name = "AMCABASEDATAToolStripMenuItem"
        Me.AMCABASEDATAToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.AMCABASEDATAToolStripMenuItem.Tag = "251010"
        Me.AMCABASEDATAToolStripMenuItem.Text = "AMCA BASE DATA 관리"
        '
        '암카카다로그생성_ToolStripMenuItem
        '
        Me.암카카다로그생성_ToolStripMenuItem.Name = "암카카다로그생성_ToolStripMenuItem"
        Me.암카카다로그생성_ToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.암카카다로그생성_ToolStripMenuItem.Tag = "251020"
        Me.암카카다로그생성_ToolStripMenuItem.Text = "AMCA 카다로그생성"
        '
        'AMCAFEG관리ToolStripMenuItem
        '
        Me.AMCAFEG관리ToolStripMenuItem.Name = "AMCAFEG관리ToolStripMenuItem"
        Me.AMCAFEG관리ToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.AMCAFEG관리ToolStripMenuItem.Tag = "251030"
        Me.AMCAFEG관리ToolStripMenuItem.Text = "AMCA FEG관리"
        '
        '암카카다로그생성_OLDToolStripMenuItem
        '
        Me.암카카다로그생성_OLDToolStripMenuItem.Name = "암카카다로그생성_OLDToolStripMenuItem"
        Me.암카카다로그생성_OLDToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.암카카다로그생성_OLDToolStripMenuItem.Tag = "251040"
        Me.암카카다로그생성_OLDToolStripMenuItem.Text = "AMCA 카다로그생성(OLD)"
        '
        '연구소문서관리ToolStripMenuItem
        '
        Me.연구소문서관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.인증서관리대장ToolStripMenuItem, Me.연구소과제관리toolStripMenuItem})
        Me.연구소문서관리ToolStripMenuItem.Name = "연구소문서관리ToolStripMenuItem"
        Me.연구소문서관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.연구소문서관리ToolStripMenuItem.Tag = "252000"
        Me.연구소문서관리ToolStripMenuItem.Text = "연구소문서관리"
        '
        '인증서관리대장ToolStripMenuItem
        '
        Me.인증서관리대장ToolStripMenuItem.Name = "인증서관리대장ToolStripMenuItem"
        Me.인증서관리대장ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.인증서관리대장ToolStripMenuItem.Tag = "252010"
        Me.인증서관리대장ToolStripMenuItem.Text = "인증서관리대장관리"
        '
        '연구소과제관리toolStripMenuItem
        '
        Me.연구소과제관리toolStripMenuItem.Name = "연구소과제관리toolStripMenuItem"
        Me.연구소과제관리toolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.연구소과제관리toolStripMenuItem.Tag = "303030"
        Me.연구소과제관리toolStripMenuItem.Text = "연구소 과제관리"
        '
        '품관부ToolStripMenuItem
        '
        Me.품관부ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.검사관리ToolStripMenuItem, Me.연구소관리ToolStripMenuItem, Me.서류및통계ToolStripMenuItem})
        Me.품관부ToolStripMenuItem.Name = "품관부ToolStripMenuItem"
        Me.품관부ToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.품관부ToolStripMenuItem.Tag = "GS"
        Me.품관부ToolStripMenuItem.Text = "품관부"
        '
        '검사관리ToolStripMenuItem
        '
        Me.검사관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.검수일정관리ToolStripMenuItem, Me.검수일정등록, Me.테스트성적서ToolStripMenuItem, Me.TEST_특성비교하기ToolStripMenuItem})
        Me.검사관리ToolStripMenuItem.Name = "검사관리ToolStripMenuItem"
        Me.검사관리ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.검사관리ToolStripMenuItem.Tag = "301000"
        Me.검사관리ToolStripMenuItem.Text = "검사관리"
        '
        '검수일정관리ToolStripMenuItem
        '
        Me.검수일정관리ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.검수일정관리ToolStripMenuItem.Name = "검수일정관리ToolStripMenuItem"
        Me.검수일정관리ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.검수일정관리ToolStripMenuItem.Tag = "301010"
        Me.검수일정관리ToolStripMenuItem.Text = "검수일정관리"
        '
        '검수일정등록
        '
        Me.검수일정등록.Name = "검수일정등록"
        Me.검수일정등록.Size = New System.Drawing.Size(179, 22)
        Me.검수일정등록.Tag = "301020"
        Me.검수일정등록.Text = "검수일정등록"
        '
        '테스트성적서ToolStripMenuItem
        '
        Me.테스트성적서ToolStripMenuItem.Name = "테스트성적서ToolStripMenuItem"
        Me.테스트성적서ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.테스트성적서ToolStripMenuItem.Tag = "301030"
        Me.테스트성적서ToolStripMenuItem.Text = "테스트성적서"
        '
        'TEST_특성비교하기ToolStripMenuItem
        '
        Me.TEST_특성비교하기ToolStripMenuItem.Name = "TEST_특성비교하기ToolStripMenuItem"
        Me.TEST_특성비교하기ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.TEST_특성비교하기ToolStripMenuItem.Tag = "301040"
        Me.TEST_특성비교하기ToolStripMenuItem.Text = "TEST 특성 비교하기"
        '
        '연구소관리ToolStripMenuItem
        '
        Me.연구소관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.부적합보고서관리ToolStripMenuItem, Me.내부감사ToolStripMenuItem})
        Me.연구소관리ToolStripMenuItem.Name = "연구소관리ToolStripMenuItem"
        Me.연구소관리ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.연구소관리ToolStripMenuItem.Tag = "303000"
        Me.연구소관리ToolStripMenuItem.Text = "ISO문서관리"
        '
        '부적합보고서관리ToolStripMenuItem
        '
        Me.부적합보고서관리ToolStripMenuItem.Name = "부적합보고서관리ToolStripMenuItem"
        Me.부적합보고서관리ToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.부적합보고서관리ToolStripMenuItem.Tag = "303010"
        Me.부적합보고서관리ToolStripMenuItem.Text = "부적합보고서/시정조치관리"
        '
        '내부감사ToolStripMenuItem
        '
        Me.내부감사ToolStripMenuItem.Name = "내부감사ToolStripMenuItem"
        Me.내부감사ToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.내부감사ToolStripMenuItem.Tag = "303020"
        Me.내부감사ToolStripMenuItem.Text = "내부감사"
        '
        '서류및통계ToolStripMenuItem
        '
        Me.서류및통계ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.고객불만통계ToolStripMenuItem, Me.정5S평가관리ToolStripMenuItem, Me.성적서출하대장ToolStripMenuItem})
        Me.서류및통계ToolStripMenuItem.Name = "서류및통계ToolStripMenuItem"
        Me.서류및통계ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.서류및통계ToolStripMenuItem.Tag = "304000"
        Me.서류및통계ToolStripMenuItem.Text = "서류 및 통계"
        '
        '고객불만통계ToolStripMenuItem
        '
        Me.고객불만통계ToolStripMenuItem.Name = "고객불만통계ToolStripMenuItem"
        Me.고객불만통계ToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.고객불만통계ToolStripMenuItem.Tag = "304010"
        Me.고객불만통계ToolStripMenuItem.Text = "고객불만통계"
        '
        '정5S평가관리ToolStripMenuItem
        '
        Me.정5S평가관리ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.정5S평가관리ToolStripMenuItem.Name = "정5S평가관리ToolStripMenuItem"
        Me.정5S평가관리ToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.정5S평가관리ToolStripMenuItem.Tag = "304030"
        Me.정5S평가관리ToolStripMenuItem.Text = "3정 5S 평가관리"
        '
        '성적서출하대장ToolStripMenuItem
        '
        Me.성적서출하대장ToolStripMenuItem.Name = "성적서출하대장ToolStripMenuItem"
        Me.성적서출하대장ToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.성적서출하대장ToolStripMenuItem.Tag = "304040"
        Me.성적서출하대장ToolStripMenuItem.Text = "성적서출하대장"
        '
        '대리점도면관리ToolStripMenuItem
        '
        Me.대리점도면관리ToolStripMenuItem.Name = "대리점도면관리ToolStripMenuItem"
        Me.대리점도면관리ToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.대리점도면관리ToolStripMenuItem.Text = "대리점도면관리"
        '
        '기술부ToolStripMenuItem
        '
        Me.기술부ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.도면관리ToolStripMenuItem1, Me.표준도면관리ToolStripMenuItem1, Me.도면자동관리ToolStripMenuItem, Me.기술의뢰서ToolStripMenuItem, Me.nS커브관리ToolStripMenuItem, Me.승인서류관리ToolStripMenuItem, Me.기술부통계ToolStripMenuItem})
        Me.기술부ToolStripMenuItem.Name = "기술부ToolStripMenuItem"
        Me.기술부ToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.기술부ToolStripMenuItem.Tag = "GS"
        Me.기술부ToolStripMenuItem.Text = "기술부"
        '
        '도면관리ToolStripMenuItem1
        '
        Me.도면관리ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.도면관리ToolStripMenuItem})
        Me.도면관리ToolStripMenuItem1.Name = "도면관리ToolStripMenuItem1"
        Me.도면관리ToolStripMenuItem1.Size = New System.Drawing.Size(146, 22)
        Me.도면관리ToolStripMenuItem1.Tag = "401000"
        Me.도면관리ToolStripMenuItem1.Text = "도면관리"
        '
        '도면관리ToolStripMenuItem
        '
        Me.도면관리ToolStripMenuItem.Name = "도면관리ToolStripMenuItem"
        Me.도면관리ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.도면관리ToolStripMenuItem.Tag = "401010"
        Me.도면관리ToolStripMenuItem.Text = "도면대장관리"
        '
        '표준도면관리ToolStripMenuItem1
        '
        Me.표준도면관리ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.표준도면등록ToolStripMenuItem, Me.표준도면관리ToolStripMenuItem})
        Me.표준도면관리ToolStripMenuItem1.Name = "표준도면관리ToolStripMenuItem1"
        Me.표준도면관리ToolStripMenuItem1.Size = New System.Drawing.Size(146, 22)
        Me.표준도면관리ToolStripMenuItem1.Tag = "402000"
        Me.표준도면관리ToolStripMenuItem1.Text = "표준도면관리"
        '
        '표준도면등록ToolStripMenuItem
        '
        Me.표준도면등록ToolStripMenuItem.Name = "표준도면등록ToolStripMenuItem"
        Me.표준도면등록ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.표준도면등록ToolStripMenuItem.Tag = "402010"
        Me.표준도면등록ToolStripMenuItem.Text = "표준도면등록"
        '
        '표준도면관리ToolStripMenuItem
        '
        Me.표준도면관리ToolStripMenuItem.Name = "표준도면관리ToolStripMenuItem"
        Me.표준도면관리ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.표준도면관리ToolStripMenuItem.Tag = "402020"
        Me.표준도면관리ToolStripMenuItem.Text = "표준도면관리"
        '
        '도면자동관리ToolStripMenuItem
        '
        Me.도면자동관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.도면자동생성ToolStripMenuItem, Me.도면자동생성주문서ToolStripMenuItem})
        Me.도면자동관리ToolStripMenuItem.Name = "도면자동관리ToolStripMenuItem"
        Me.도면자동관리ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.도면자동관리ToolStripMenuItem.Tag = "403000"
        Me.도면자동관리ToolStripMenuItem.Text = "도면자동관리"
        '
        '도면자동생성ToolStripMenuItem
        '
        Me.도면자동생성ToolStripMenuItem.Name = "도면자동생성ToolStripMenuItem"
        Me.도면자동생성ToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.도면자동생성ToolStripMenuItem.Tag = "403010"
        Me.도면자동생성ToolStripMenuItem.Text = "도면자동생성"
        '
        '도면자동생성주문서ToolStripMenuItem
        '
        Me.도면자동생성주문서ToolStripMenuItem.Name = "도면자동생성주문서ToolStripMenuItem"
        Me.도면자동생성주문서ToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.도면자동생성주문서ToolStripMenuItem.Tag = "403020"
        Me.도면자동생성주문서ToolStripMenuItem.Text = "도면자동생성(주문서)"
        '
        '기술의뢰서ToolStripMenuItem
        '
        Me.기술의뢰서ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.기술의뢰서일정ToolStripMenuItem, Me.기술의뢰서관리ToolStripMenuItem})
        Me.기술의뢰서ToolStripMenuItem.Name = "기술의뢰서ToolStripMenuItem"
        Me.기술의뢰서ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.기술의뢰서ToolStripMenuItem.Tag = "404000"
        Me.기술의뢰서ToolStripMenuItem.Text = "기술의뢰서"
        '
        '기술의뢰서일정ToolStripMenuItem
        '
        Me.기술의뢰서일정ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.기술의뢰서일정ToolStripMenuItem.Name = "기술의뢰서일정ToolStripMenuItem"
        Me.기술의뢰서일정ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.기술의뢰서일정ToolStripMenuItem.Tag = "404010"
        Me.기술의뢰서일정ToolStripMenuItem.Text = "기술의뢰서일정"
        '
        '기술의뢰서관리ToolStripMenuItem
        '
        Me.기술의뢰서관리ToolStripMenuItem.Name = "기술의뢰서관리ToolStripMenuItem"
        Me.기술의뢰서관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.기술의뢰서관리ToolStripMenuItem.Tag = "404020"
        Me.기술의뢰서관리ToolStripMenuItem.Text = "기술의뢰서관리"
        '
        'nS커브관리ToolStripMenuItem
        '
        Me.nS커브관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NS커브생성및확인ToolStripMenuItem, Me.NS커브설계ToolStripMenuItem})
        Me.nS커브관리ToolStripMenuItem.Name = "nS커브관리ToolStripMenuItem"
        Me.nS커브관리ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.nS커브관리ToolStripMenuItem.Tag = "405000"
        Me.nS커브관리ToolStripMenuItem.Text = "NS 커브관리"
        '
        'NS커브생성및확인ToolStripMenuItem
        '
        Me.NS커브생성및확인ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.NS커브생성및확인ToolStripMenuItem.Name = "NS커브생성및확인ToolStripMenuItem"
        Me.NS커브생성및확인ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.NS커브생성및확인ToolStripMenuItem.Tag = "405010"
        Me.NS커브생성및확인ToolStripMenuItem.Text = "NS 커브생성및 확인"
        '
        'NS커브설계ToolStripMenuItem
        '
        Me.NS커브설계ToolStripMenuItem.Name = "NS커브설계ToolStripMenuItem"
        Me.NS커브설계ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.NS커브설계ToolStripMenuItem.Tag = "405020"
        Me.NS커브설계ToolStripMenuItem.Text = "NS_커브설계"
        '
        '승인서류관리ToolStripMenuItem
        '
        Me.승인서류관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LOADLISTToolStripMenuItem})
        Me.승인서류관리ToolStripMenuItem.Name = "승인서류관리ToolStripMenuItem"
        Me.승인서류관리ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.승인서류관리ToolStripMenuItem.Tag = "406000"
        Me.승인서류관리ToolStripMenuItem.Text = "승인서류관리"
        '
        'LOADLISTToolStripMenuItem
        '
        Me.LOADLISTToolStripMenuItem.Name = "LOADLISTToolStripMenuItem"
        Me.LOADLISTToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.LOADLISTToolStripMenuItem.Tag = "406010"
        Me.LOADLISTToolStripMenuItem.Text = "LOAD_LIST"
        '
        '기술부통계ToolStripMenuItem
        '
        Me.기술부통계ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.기술부주간업무ToolStripMenuItem})
        Me.기술부통계ToolStripMenuItem.Name = "기술부통계ToolStripMenuItem"
        Me.기술부통계ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.기술부통계ToolStripMenuItem.Tag = "407000"
        Me.기술부통계ToolStripMenuItem.Text = "기술부통계"
        '
        '기술부주간업무ToolStripMenuItem
        '
        Me.기술부주간업무ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.기술부주간업무ToolStripMenuItem.Name = "기술부주간업무ToolStripMenuItem"
        Me.기술부주간업무ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.기술부주간업무ToolStripMenuItem.Tag = "407010"
        Me.기술부주간업무ToolStripMenuItem.Text = "기술부주간업무"
        '
        '구매자재ToolStripMenuItem
        '
        Me.구매자재ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.발주관리ToolStripMenuItem, Me.자재관리ToolStripMenuItem, Me.통계구매자재ToolStripMenuItem1})
        Me.구매자재ToolStripMenuItem.Name = "구매자재ToolStripMenuItem"
        Me.구매자재ToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.구매자재ToolStripMenuItem.Tag = "GS"
        Me.구매자재ToolStripMenuItem.Text = "구매자재(&I)"
        '
        '발주관리ToolStripMenuItem
        '
        Me.발주관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.발주등록__toolStripMenuItem, Me.발주관리검색ToolStripMenuItem, Me.입고처리ToolStripMenuItem, Me.입고이력조회ToolStripMenuItem, Me.발주거래처관리ToolStripMenuItem})
        Me.발주관리ToolStripMenuItem.Name = "발주관리ToolStripMenuItem"
        Me.발주관리ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.발주관리ToolStripMenuItem.Text = "발주관리"
        '
        '발주등록__toolStripMenuItem
        '
        Me.발주등록__toolStripMenuItem.Name = "발주등록__toolStripMenuItem"
        Me.발주등록__toolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.발주등록__toolStripMenuItem.Tag = "504010"
        Me.발주등록__toolStripMenuItem.Text = "발주등록"
        '
        '발주관리검색ToolStripMenuItem
        '
        Me.발주관리검색ToolStripMenuItem.Name = "발주관리검색ToolStripMenuItem"
        Me.발주관리검색ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.발주관리검색ToolStripMenuItem.Tag = "504020"
        Me.발주관리검색ToolStripMenuItem.Text = "발주관리(검색)"
        '
        '입고처리ToolStripMenuItem
        '
        Me.입고처리ToolStripMenuItem.Name = "입고처리ToolStripMenuItem"
        Me.입고처리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.입고처리ToolStripMenuItem.Tag = "504030"
        Me.입고처리ToolStripMenuItem.Text = "입고처리"
        '
        '입고이력조회ToolStripMenuItem
        '
        Me.입고이력조회ToolStripMenuItem.Name = "입고이력조회ToolStripMenuItem"
        Me.입고이력조회ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.입고이력조회ToolStripMenuItem.Tag = "504040"
        Me.입고이력조회ToolStripMenuItem.Text = "입고이력조회"
        '
        '발주거래처관리ToolStripMenuItem
        '
        Me.발주거래처관리ToolStripMenuItem.Name = "발주거래처관리ToolStripMenuItem"
        Me.발주거래처관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.발주거래처관리ToolStripMenuItem.Tag = "504050"
        Me.발주거래처관리ToolStripMenuItem.Text = "발주거래처관리"
        '
        '자재관리ToolStripMenuItem
        '
        Me.자재관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.제품해체등록ToolStripMenuItem, Me.소요비용ToolStripMenuItem, Me.작지BOM비교ToolStripMenuItem})
        Me.자재관리ToolStripMenuItem.Name = "자재관리ToolStripMenuItem"
        Me.자재관리ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.자재관리ToolStripMenuItem.Text = "자재관리"
        '
        '제품해체등록ToolStripMenuItem
        '
        Me.제품해체등록ToolStripMenuItem.Name = "제품해체등록ToolStripMenuItem"
        Me.제품해체등록ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.제품해체등록ToolStripMenuItem.Tag = "601040"
        Me.제품해체등록ToolStripMenuItem.Text = "자재코드관리"
        '
        '소요비용ToolStripMenuItem
        '
        Me.소요비용ToolStripMenuItem.Name = "소요비용ToolStripMenuItem"
        Me.소요비용ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.소요비용ToolStripMenuItem.Tag = "601050"
        Me.소요비용ToolStripMenuItem.Text = "자재 입출고관리"
        '
        '작지BOM비교ToolStripMenuItem
        '
        Me.작지BOM비교ToolStripMenuItem.Name = "작지BOM비교ToolStripMenuItem"
        Me.작지BOM비교ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.작지BOM비교ToolStripMenuItem.Tag = "601060"
        Me.작지BOM비교ToolStripMenuItem.Text = "재고현황표관리"
        '
        '통계구매자재ToolStripMenuItem1
        '
        Me.통계구매자재ToolStripMenuItem1.Name = "통계구매자재ToolStripMenuItem1"
        Me.통계구매자재ToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.통계구매자재ToolStripMenuItem1.Text = "통계(구매자재)"
        '
        '생산ToolStripMenuItem
        '
        Me.생산ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.작업지시서ToolStripMenuItem, Me.통계생산ToolStripMenuItem})
        Me.생산ToolStripMenuItem.Name = "생산ToolStripMenuItem"
        Me.생산ToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.생산ToolStripMenuItem.Tag = "GS"
        Me.생산ToolStripMenuItem.Text = "생산(&P)"
        '
        '작업지시서ToolStripMenuItem
        '
        Me.작업지시서ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.출고대장관리ToolStripMenuItem, Me.작업지시서작성ToolStripMenuItem, Me.작업지시서관리ToolStripMenuItem})
        Me.작업지시서ToolStripMenuItem.Name = "작업지시서ToolStripMenuItem"
        Me.작업지시서ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.작업지시서ToolStripMenuItem.Tag = "601000"
        Me.작업지시서ToolStripMenuItem.Text = "작업지시서"
        '
        '출고대장관리ToolStripMenuItem
        '
        Me.출고대장관리ToolStripMenuItem.Name = "출고대장관리ToolStripMenuItem"
        Me.출고대장관리ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.출고대장관리ToolStripMenuItem.Tag = "601010"
        Me.출고대장관리ToolStripMenuItem.Text = "출고대장관리"
        '
        '작업지시서작성ToolStripMenuItem
        '
        Me.작업지시서작성ToolStripMenuItem.Name = "작업지시서작성ToolStripMenuItem"
        Me.작업지시서작성ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.작업지시서작성ToolStripMenuItem.Tag = "601020"
        Me.작업지시서작성ToolStripMenuItem.Text = "작업지시서 작성"
        '
        '작업지시서관리ToolStripMenuItem
        '
        Me.작업지시서관리ToolStripMenuItem.Name = "작업지시서관리ToolStripMenuItem"
        Me.작업지시서관리ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.작업지시서관리ToolStripMenuItem.Tag = "601030"
        Me.작업지시서관리ToolStripMenuItem.Text = "작업지시서 관리"
        '
        '통계생산ToolStripMenuItem
        '
        Me.통계생산ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.작업지시서통계ToolStripMenuItem})
        Me.통계생산ToolStripMenuItem.Name = "통계생산ToolStripMenuItem"
        Me.통계생산ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.통계생산ToolStripMenuItem.Text = "통계(생산)"
        '
        '작업지시서통계ToolStripMenuItem
        '
        Me.작업지시서통계ToolStripMenuItem.Name = "작업지시서통계ToolStripMenuItem"
        Me.작업지시서통계ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.작업지시서통계ToolStripMenuItem.Text = "작업지시서통계"
        '
        '문서관리ToolStripMenuItem
        '
        Me.문서관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.부서별공용문서ToolStripMenuItem, Me.표준문서_toolStripMenuItem, Me.문서구조관리ToolStripMenuItem, Me.오류대장관리ToolStripMenuItem})
        Me.문서관리ToolStripMenuItem.Name = "문서관리ToolStripMenuItem"
        Me.문서관리ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.문서관리ToolStripMenuItem.Tag = "GS"
        Me.문서관리ToolStripMenuItem.Text = "문서관리"
        '
        '부서별공용문서ToolStripMenuItem
        '
        Me.부서별공용문서ToolStripMenuItem.Name = "부서별공용문서ToolStripMenuItem"
        Me.부서별공용문서ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.부서별공용문서ToolStripMenuItem.Tag = "750010"
        Me.부서별공용문서ToolStripMenuItem.Text = "부서별공용문서"
        '
        '표준문서_toolStripMenuItem
        '
        Me.표준문서_toolStripMenuItem.Name = "표준문서_toolStripMenuItem"
        Me.표준문서_toolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.표준문서_toolStripMenuItem.Tag = "750020"
        Me.표준문서_toolStripMenuItem.Text = "표준문서관리"
        '
        '문서구조관리ToolStripMenuItem
        '
        Me.문서구조관리ToolStripMenuItem.Name = "문서구조관리ToolStripMenuItem"
        Me.문서구조관리ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.문서구조관리ToolStripMenuItem.Tag = "750030"
        Me.문서구조관리ToolStripMenuItem.Text = "표준문서분류등록"
        '
        '오류대장관리ToolStripMenuItem
        '
        Me.오류대장관리ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.오류대장관리ToolStripMenuItem.Name = "오류대장관리ToolStripMenuItem"
        Me.오류대장관리ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.오류대장관리ToolStripMenuItem.Tag = "750040"
        Me.오류대장관리ToolStripMenuItem.Text = "오류대장관리"
        '
        '아이디관리ToolStripMenuItem
        '
        Me.아이디관리ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.아이디관리ToolStripMenuItem.Name = "아이디관리ToolStripMenuItem"
        Me.아이디관리ToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.아이디관리ToolStripMenuItem.Text = "아이디관리"
        Me.아이디관리ToolStripMenuItem.ToolTipText = "아이디를 관리합니다."
        '
        '도움말ToolStripMenuItem
        '
        Me.도움말ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.도움말ToolStripMenuItem.Name = "도움말ToolStripMenuItem"
        Me.도움말ToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.도움말ToolStripMenuItem.Text = "도움말"
        Me.도움말ToolStripMenuItem.ToolTipText = "프로그램 사용설명서를 인터넷으로 확인가능합니다." & ChrW(13) & ChrW(10) & "아직 작업중입니다."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CB_COLOR})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(79, 20)
        Me.ToolStripMenuItem2.Text = "바탕색변경"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(121, 23)
        Me.CB_COLOR.ToolTipText = "메인화면 바탕화면색을 지정합니다."
        '
        'ToolStrip재로그인
        '
        Me.ToolStrip재로그인.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStrip재로그인.Name = "ToolStrip재로그인"
        Me.ToolStrip재로그인.Size = New System.Drawing.Size(67, 20)
        Me.ToolStrip재로그인.Text = "재로그인"
        Me.ToolStrip재로그인.ToolTipText = "다른 아이디로 로그인합니다."
        '
        'ToolTip2
        '
        Me.ToolTip2.AutomaticDelay = 300
        Me.ToolTip2.IsBalloon = True
        Me.ToolTip2.OwnerDraw = True
        Me.ToolTip2.ShowAlways = True
        Me.ToolTip2.ToolTipTitle = "(주)예시산업 송풍기 설계프로그램"
        '
        'CLOSE_PIC
        '
        Me.CLOSE_PIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CLOSE_PIC.Image = CType(resources.GetObject("CLOSE_PIC.Image"), System.Drawing.Image)
        Me.CLOSE_PIC.Location = New System.Drawing.Point(946, 621)
        Me.CLOSE_PIC.Name = "CLOSE_PIC"
        Me.CLOSE_PIC.Size = New System.Drawing.Size(39, 13)
        Me.CLOSE_PIC.TabIndex = 142
        Me.CLOSE_PIC.TabStop = False
        Me.CLOSE_PIC.Visible = False
        '
        '_frm_Main_GS
        '
        Me.AccessibleName = "frm_Main_GS"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1284, 741)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Controls.Add(Me.CLOSE_PIC)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "_frm_Main_GS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "(주)예시산업 송풍기 설계프로그램"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnlCommands.ResumeLayout(False)
        Me.tabPrj.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me._Frame_4.ResumeLayout(False)
        Me._Frame_4.PerformLayout()
        Me._Frame_0.ResumeLayout(False)
        Me._Frame_0.PerformLayout()
        Me.PanelWall.ResumeLayout(False)
        Me.PanelWall.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.HIGH_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MARK_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MARKTEXT_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        Me.FanPannel.ResumeLayout(False)
        CType(Me.Label_WALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxMotor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SKIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.HiddenPanel.ResumeLayout(False)
        Me.HiddenPanel.PerformLayout()
        CType(Me.AMCA_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.프로젝트_메뉴.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.CLOSE_PIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
