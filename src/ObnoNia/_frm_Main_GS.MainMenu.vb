' Routes every leaf item of the main menu to one click handler, which chooses an action by
' matching the clicked item's Name or Text against a long ElseIf chain. Most actions create a new
' child window and show it modelessly. Others run the automatic drawing routines while
' TimerAutoDWG is paused, ask for a login first, or start an external file. Runtime errors in any
' branch jump to one shared label, which turns the drawing timer back on and reports the error.
' The project window lives in the frmMainProject field and is built again once it has been
' disposed.
Imports SystemDll
Imports _CoreMenu

Namespace ObnoNia
Partial Public Class _frm_Main_GS
   Inherits System.Windows.Forms.Form

   Private Sub Main_Menu_Excute(ByVal sender As Object, ByVal e As System.EventArgs)
      ' Any runtime error in the branches below jumps to err_. A normal run also falls through to
      ' err_, so the timer restore there runs on every exit except the Exit Sub paths.
      On Error GoTo err_

      ' The sender is read late-bound. A sender without Name or Text raises a runtime error that
      ' ends up at err_. Either value can select a branch, so a renamed item still works while its
      ' caption is unchanged, and the other way round.
      Dim NM As String = sender.NAME
      Dim NM2 As String = sender.text
      ' Set only by the drawing-generation branches. It tells err_ to turn TimerAutoDWG back on,
      ' including when one of the runs raised an error.
      Dim 자동도면중지 As Boolean = False
      ' The chain is tested top to bottom and only the first matching pair runs. A Name or caption
      ' that appears in two conditions therefore only ever reaches the earlier branch.
      If NM2 = "사용자관리" Or NM = "사용자관리ToolStripMenuItem" Then
         ' Each click builds a fresh instance. Clicking the same item twice opens two independent
         ' windows rather than bringing the first one forward.
         Dim ChildWin As New frm_User_Manager
         ChildWin.Show()
      ElseIf NM2 = "기준데이타관리" Or NM = "기준데이타관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_TableEdit
         ChildWin.Show()
      ElseIf NM2 = "정보목록관리" Or NM = "정보목록관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_DB_정보목록관리
         ChildWin.Show()
      ElseIf NM2 = "CODE_T 관리" Or NM = "ToolStripMenuItemCODE_T" Then
         Dim ChildWin As New _frm_CODE_관리
         ChildWin.Show()
      ElseIf NM2 = "상세부품및재질관리" Or NM = "상세부품및재질관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_FanPartMaterial_Option
         ChildWin.Show()
      ElseIf NM2 = "표준특성커브작성" Or NM = "표준특성커브관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_DB_표준커브관리
         ChildWin.Show()
      ElseIf NM2 = "표준 특성커브 일괄생성" Or NM = "표준특석커브일괄생성ToolStripMenuItem" Then
         Dim ChildWin As New frm_DB_표준커브일괄생성
         ChildWin.Show()
      ElseIf NM2 = "비표준특성커브관리" Or NM = "비표준특성커브관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_비표준커브생성
         ChildWin.Show()
      ElseIf NM2 = "성능커브관리(커브비교)" Or NM = "성능커브관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_CurveManager
         ChildWin.Show()
      ElseIf NM2 = "특성커브만들기" Or NM = "특성커브만들기ToolStripMenuItem" Then
         ' The same form class is also opened by the two branches for 특성커브만들기1 and 특성커브만들기2
         ' further down.
         Dim ChildWin As New frm_Curve생성2
         ChildWin.Show()
      ElseIf NM2 = "상품Spec관리" Or NM = "상품Spec관리ToolStripMenuItem" Then
         Dim ChildWin As New Frm_GoodSpec_Manager
         ChildWin.Show()
      ElseIf NM2 = "홈페이지자료실관리" Or NM = "홈페이지자료실등록ToolStripMenuItem" Then
         Dim ChildWin As New frm_US_홈페이지자료등록
         ChildWin.Show()
      ElseIf NM2 = "견적요청확인" Or NM = "견적요청확인ToolStripMenuItem" Then
         Dim ChildWin As New frm_US_홈페이지_견적확인
         ChildWin.Show()
      ElseIf NM2 = "AS 요청확인" Or NM = "AS요청확인ToolStripMenuItem" Then
         Dim ChildWin As New frm_US_홈페이지_AS확인
         ChildWin.Show()
      ElseIf NM2 = "사용자메세지관리(외부용)" Or NM = "사용자메세지관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SYSTEM_MSG
         ' The property is set before Show, and a form's Load runs during Show, so the value is
         ' already in place when the form loads. The next branch opens the same form with 0.
         ChildWin.고객용 = 1
         ChildWin.Show()
      ElseIf NM2 = "사용자메세지관리(내부용)" Or NM = "사용자메세지관리내부용ToolStripMenuItem" Then
         Dim ChildWin As New frm_SYSTEM_MSG
         ChildWin.고객용 = 0
         ChildWin.Show()
      ElseIf NM2 = "프로그램업그레이드" Or NM = "프로그램업그레이드ToolStripMenuItem" Then
         Dim ChildWin As New frm_SE_SYSTEM_업데이트_New
         ChildWin.Show()
      ElseIf NM2 = "고객 DB 업그레이드" Or NM = "고객DB업그레이드ToolStripMenuItem" Then
      ElseIf NM2 = "고객용프로그램업그레이드" Or NM = "고객용프로그램업그레이드ToolStripMenuItem" Then
         Dim ChildWin As New frm_SE_SYSTEM_업데이트_User
         ChildWin.Show()
      ElseIf NM2 = "표준도면 => 홈페이지" Or NM = "표준도면홈페이지ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_표준도면업로드
         ChildWin.Show()
      ElseIf NM2 = "도면자동생성실행(개발)" Or NM = "도면자동생성실행개발ToolStripMenuItem" Then
         ' The timer is stopped so its tick cannot start an overlapping generation run while this
         ' one executes. If either run raises an error, control jumps to err_ and the timer is
         ' enabled again there.
         TimerAutoDWG.Enabled = 0
         자동도면중지 = True
         ' The two runs happen one after another on the UI thread, so the menu stays unresponsive
         ' until both return. If the first run raises an error, the second one is skipped.
         RUNAutoDWG()
         RUNAutoDWG_주문서()
         ' Only reached when both runs succeed. err_ then sets Enabled a second time, which
         ' changes nothing.
         TimerAutoDWG.Enabled = 1
      ElseIf NM2 = "도면자동생성실행(개발)주문서" Or NM = "도면자동생성실행개발주문서ToolStripMenuItem" Then
         TimerAutoDWG.Enabled = 0
         자동도면중지 = True
         ' Runs only the 주문서 half of the pair above. The timer is handled the same way.
         RUNAutoDWG_주문서()
         TimerAutoDWG.Enabled = 1
      ElseIf NM2 = "특성커브만들기1" Or NM = "커브생성유틸ToolStripMenuItem" Then
         Dim ChildWin As New frm_Curve생성2
         ChildWin.Show()
      ElseIf NM2 = "특성커브만들기2" Or NM = "특성커브만들기2ToolStripMenuItem" Then
         Dim ChildWin As New frm_Curve생성2
         ChildWin.Show()
      ElseIf NM2 = "견적서관리" Or NM = "견적서관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_견적서관리
         ChildWin.Show()
      ElseIf NM2 = "주문사양서관리" Or NM = "주문사양서관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_주문서관리
         ChildWin.Show()
      ElseIf NM2 = "고객관리" Or NM = "고객관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_고객관리
         ChildWin.Show()
      ElseIf NM2 = "수주출하관리" Or NM = "수주관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_수주출하관리
         ChildWin.Show()
      ElseIf NM2 = "납품실적서관리" Or NM = "납품실적서관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_납품실적서
         ChildWin.Show()
      ElseIf NM2 = "매출증권관리" Or NM = "매출증권관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_보증증권관리
         ChildWin.Show()
      ElseIf NM2 = "내용증명관리" Or NM = "내용증명관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_내용증명
         ChildWin.Show()
      ElseIf NM2 = "출하및계산서확인" Or NM = "출하및계산서확인ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_출하_매출확인
         ChildWin.Show()
      ElseIf NM2 = "입찰및현성일정관리" Or NM = "입찰및현성일정관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_입찰및현설
         ChildWin.Show()
      ElseIf NM2 = "입찰및현설일정등록" Or NM = "입찰및현설일정등록ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_입찰및현설_일정등록
         ChildWin.Show()
      ElseIf NM2 = "단가관리" Or NM = "단가관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_단가관리
         ChildWin.Show()
      ElseIf NM2 = "일정등록" Or NM = "일정등록ToolStripMenuItem" Then
         Dim ChildWin As New frm_담당자별_일정등록
         ChildWin.Show()
      ElseIf NM2 = "월별일정확인" Or NM = "월별일정확인ToolStripMenuItem" Then
         Dim ChildWin As New frm_CO_월별개인일정
         ChildWin.Show()
      ElseIf NM2 = "영업활동계획관리" Or NM = "영업활동계획ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_영업활동계획
         ChildWin.Show()
      ElseIf NM2 = "계약매출현황" Or NM = "계약매출현황ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_계약매출현황
         ChildWin.Show()
      ElseIf NM2 = "업체별미납현황" Or NM = "업체별미납현황ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_거래처별미납현황
         ChildWin.Show()
      ElseIf NM2 = "월별미납현황" Or NM = "월별미납현황ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_월별미납현황
         ChildWin.Show()
      ElseIf NM2 = "년매출종합보고서" Or NM = "년매출종합보고서ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_년매출종합보고서
         ChildWin.Show()
      ElseIf NM2 = "영업부월간실적" Or NM = "영업부월간실적ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_월간실적
         ChildWin.Show()
      ElseIf NM2 = "영업부출고/지역/AS통계" Or NM = "영업부출고지역AS통계ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_영업부출고지역AS통계
         ChildWin.Show()
      ElseIf NM2 = "AS접수관리" Or NM = "aS접수관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_고객불만관리
         ChildWin.Show()
      ElseIf NM2 = "유상및공사접수관리" Or NM = "유상및공사접수관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_고객불만관리
         ' Same form as the AS접수관리 branch. The only difference is this flag, set before Show.
         ChildWin.NOW_유상 = True
         ChildWin.Show()
      ElseIf NM2 = "AS처리일정" Or NM = "aS처리일정ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_고객불만일정관리
         ChildWin.Show()
      ElseIf NM2 = "AS팀업무일정" Or NM = "aS팀업무일정ToolStripMenuItem" Then
         Dim ChildWin As New frm_SA_고객불만_휴무
         ChildWin.Show()
      ElseIf NM2 = "AMCA BASE DATA 관리" Or NM = "AMCABASEDATAToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_암카_TEST_Data
         ChildWin.Show()
      ElseIf NM2 = "AMCA 카다로그생성" Or NM = "암카카다로그생성_ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_암카카다로그생성
         ChildWin.Show()
      ElseIf NM2 = "AMCA FEG관리" Or NM = "AMCAFEG관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_FEG_관리
         ChildWin.Show()
      ElseIf NM2 = "AMCA 카다로그생성(OLD)" Or NM = "암카카다로그생성_OLDToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_암카카다로그생성_OLD
         ChildWin.Show()
      ElseIf NM2 = "인증서관리대장관리" Or NM = "인증서관리대장ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_인증서관리대장
         ChildWin.Show()
      ElseIf NM2 = "연구소 과제관리" Or NM = "연구소과제관리toolStripMenuItem" Then
         Dim ChildWin As New frm_QA_연구소과제관리
         ChildWin.Show()
      ElseIf NM2 = "검수일정관리" Or NM = "검수일정관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_검수일정관리
         ChildWin.Show()
      ElseIf NM2 = "검수일정등록" Or NM = "검수일정등록" Then
         Dim ChildWin As New frm_QA_검수일정등록
         ChildWin.Show()
      ElseIf NM2 = "테스트성적서" Or NM = "테스트성적서ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_시험성적서_실테스트
         ChildWin.Show()

      ElseIf NM2 = "TEST 특성 비교하기" Or NM = "TEST_특성비교하기ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_시험성적서_커브비교하기
         ChildWin.Show()
      ElseIf NM2 = "부적합보고서/시정조치관리" Or NM = "부적합보고서관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_부적합보고서관리
         ChildWin.Show()
      ElseIf NM2 = "내부감사" Or NM = "내부감사ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_내부감사
         ChildWin.Show()
      ElseIf NM2 = "고객불만통계" Or NM = "고객불만통계ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_고객불만통계
         ChildWin.Show()
      ElseIf NM2 = "3정 5S 평가관리" Or NM = "정5S평가관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_3S_MANAG
         ChildWin.Show()
      ElseIf NM2 = "성적서출하대장" Or NM = "성적서출하대장ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_성적서출하대장
         ChildWin.Show()
      ElseIf NM2 = "도면대장관리" Or NM = "도면관리ToolStripMenuItem" Or NM = "대리점도면관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_도면관리
         ChildWin.Show()
      ElseIf NM2 = "표준도면등록" Or NM = "표준도면등록ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_표준도면등록
         ChildWin.Show()
      ElseIf NM2 = "표준도면관리" Or NM = "표준도면관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_표준도면관리
         ChildWin.Show()
      ElseIf NM2 = "도면자동생성" Or NM = "도면자동생성ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_도면자동생성
         ChildWin.Show()
      ElseIf NM2 = "도면자동생성(주문서)" Or NM = "도면자동생성주문서ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_도면자동생성_주문서
         ChildWin.Show()
      ElseIf NM2 = "기술의뢰서일정" Or NM = "기술의뢰서일정ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_기술의뢰서일정관리
         ChildWin.Show()
      ElseIf NM2 = "기술의뢰서관리" Or NM = "기술의뢰서관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_기술의뢰서관리
         ChildWin.Show()
      ElseIf NM2 = "NS 커브생성및 확인" Or NM = "NS커브생성및확인ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_NS_커브생성
         ChildWin.Show()
      ElseIf NM2 = "NS_커브설계" Or NM = "NS커브설계ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_NS_DESIGN
         ChildWin.Show()

      ElseIf NM2 = "LOAD_LIST" Or NM = "LOADLISTToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_LOAD_LIST
         ChildWin.Show()

      ElseIf NM2 = "기술부주간업무" Or NM = "기술부주간업무ToolStripMenuItem" Then
         Dim ChildWin As New frm_DE_주간업무
         ChildWin.Show()

      ElseIf NM2 = "발주등록" Or NM = "발주등록__toolStripMenuItem" Then
         Dim ChildWin As New frm_MA_발주서등록
         ChildWin.Show()
      ElseIf NM2 = "발주관리(검색)" Or NM = "발주관리검색ToolStripMenuItem" Then
         Dim ChildWin As New frm_MA_발주서관리
         ChildWin.Show()
      ElseIf NM2 = "입고처리" Or NM = "입고처리ToolStripMenuItem" Then
         Dim ChildWin As New frm_MA_발주서_입고관리
         ChildWin.Show()
      ElseIf NM2 = "입고이력조회" Or NM = "입고이력조회ToolStripMenuItem" Then
         Dim ChildWin As New frm_MA_발주서_입고_이력조회
         ChildWin.Show()
      ElseIf NM2 = "발주거래처관리" Or NM = "발주거래처관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_MA_발주거래처관리
         ChildWin.Show()
      ElseIf NM2 = "자재코드관리" Or NM = "제품해체등록ToolStripMenuItem" Then
         Dim ChildWin As New frm_자재코드관리
         ChildWin.Show()
      ElseIf NM2 = "자재 입출고관리" Or NM = "소요비용ToolStripMenuItem" Then
         Dim ChildWin As New frm_자재입출고관리
         ChildWin.Show()
      ElseIf NM2 = "재고현황표관리" Or NM = "작지BOM비교ToolStripMenuItem" Then
         Dim ChildWin As New frm_재고현황판
         ChildWin.Show()
      ElseIf NM2 = "통계(구매자재)" Or NM = "통계구매자재ToolStripMenuItem1" Then
      ElseIf NM2 = "출고대장관리" Or NM = "출고대장관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_출고대장관리
         ChildWin.Show()
      ElseIf NM2 = "작업지시서 작성" Or NM = "작업지시서작성ToolStripMenuItem" Then
         Dim ChildWin As New frm_작업지시서작성
         ChildWin.Show()
      ElseIf NM2 = "작업지시서 관리" Or NM = "작업지시서관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_작업지시서관리
         ChildWin.Show()
      ElseIf NM2 = "통계(생산)" Or NM = "통계생산ToolStripMenuItem" Then
      ElseIf NM2 = "작업지시서통계ToolStripMenuItem" Or NM = "작업지시서통계ToolStripMenuItem" Then
         Dim ChildWin As New frm_작업지시서통계
         ChildWin.Show()
      ElseIf NM2 = "부서별공용문서" Or NM = "부서별공용문서ToolStripMenuItem" Then
         Dim ChildWin As New frm_CO_공용문서관리
         ChildWin.Show()
      ElseIf NM2 = "표준문서관리" Or NM = "표준문서_toolStripMenuItem" Then
         Dim ChildWin As New frm_TREE_VIEW_DOC
         ChildWin.Show()
      ElseIf NM2 = "표준문서분류등록" Or NM = "문서구조관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_TREE_VIEW
         ChildWin.Show()
      ElseIf NM2 = "오류대장관리" Or NM = "오류대장관리ToolStripMenuItem" Then
         Dim ChildWin As New frm_QA_오류대장관리
         ChildWin.Show()
      ElseIf NM2 = "아이디관리" Or NM = "아이디관리ToolStripMenuItem" Then
            ' For AlvaVanUser only, password change is offered, as a modal dialog.
            If AlvaVanUser Then
                ' Shown modally, so the handler waits here until the dialog closes.
                Dim ChildWin As New frm_Login_PW_Change
                ChildWin.ShowDialog()

            Else
                ' The prompt is only shown when LOGIN_YES is 0. Yes carries on to the ID manager
                ' below, No opens the login dialog and leaves, and Cancel leaves. Both early exits
                ' skip err_, which is harmless here because this branch never pauses the timer.
                If USER_INFO.LOGIN_YES = 0 Then
                    Dim A렐 = MsgBox("현재 로그인을 하지 않으셨습니다." &
                                     vbCrLf & "아이디등록(예(Yes))" & vbCrLf & "아이디가 있을경우 로그인은(아니오(No))" & vbCrLf & "아이디 관리 취소는(취소) ", MsgBoxStyle.YesNoCancel)
                    If A렐 = MsgBoxResult.No Then
                        Dim ChildWin2 As New frm_로그인
                        ChildWin2.ShowDialog()
                        Exit Sub
                    ElseIf A렐 = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If

                Dim ChildWin As New frm_Login_User_id_Manager
                ' An empty USER_ID opens the manager with NewUserID = 1. A user who chose Yes
                ' without being logged in takes this path if USER_ID is still empty.
                If USER_INFO.USER_ID = "" Then ChildWin.NewUserID = 1 Else ChildWin.NewUserID = 0
                ChildWin.ShowDialog()

            End If
      ElseIf NM2 = "프로젝트 갬색,열기" Or NM = "프로젝트관리ToolStripMenuItem" Then
            ' The login gate only applies when AlvaVanUser is False and nobody is logged in. A
            ' user who closes the login dialog still logged out gets no project window.
            If GS_금성외부만적용.AlvaVanUser = False And _GS_DATA_Define.USER_INFO.LOGIN_YES = 0 Then
                If USER_LOGIN_CHECK() = 0 Then Exit Sub
            End If

            ' Reuses the existing project window instead of creating one per click.
            frmMainProject_show()
        ElseIf NM2 = "단위환산프로그램" Or NM = "단위환산Tool" Then
            ' When the executable is not found, nothing happens and no message is shown.
            If FileIO.FileSystem.FileExists(Application.StartupPath & "\UNITS.EXE") Then
                ' NormalNoFocus starts the program in a normal window but leaves the focus on this
                ' form.
                Shell(Application.StartupPath & "\UNITS.EXE", AppWinStyle.NormalNoFocus)
            End If
      ElseIf NM2 = "자료실 다운받기" Or NM = "자료실다운받기ToolStripMenuItem" Then
         Dim ChildWin As New frm_US_홈페이지자료다운받기
         ChildWin.Show()
      ElseIf NM2 = "표준도면다운받기" Or NM = "표준도면다운받기ToolStripMenuItem" Then
         ' Passing a web address to Process.Start opens it in the system's default browser. If
         ' that fails, the error is reported through err_.
         System.Diagnostics.Process.Start("http://drawings.example:96/Default.asp")
      ElseIf NM2 = "프린터설정" Or NM = "프린터설정ToolStripMenuItem" Then

         ' PRT_result is only replaced when the dialog is confirmed. Cancelling keeps the settings
         ' chosen before.
         If PrintDialog1.ShowDialog = DialogResult.OK Then
            PRT_result = PrintDialog1.PrinterSettings
         End If
      ElseIf NM2 = "도움말" Or NM = "도움말ToolStripMenuItem" Then
            ' The manual file is picked by AlvaVanUser. If the PDF is missing or has no
            ' associated viewer, Process.Start raises and err_ reports it.
            If AlvaVanUser Then
                System.Diagnostics.Process.Start(Application.StartupPath & "\DORRIVIO_MANUAL.pdf")
            Else
                System.Diagnostics.Process.Start(Application.StartupPath & "\DORRIVIO_USER_MANUAL.pdf")
            End If

        ElseIf NM2 = "ToolStrip재로그인" Or NM = "ToolStrip재로그인" Then
            ' Keeps the current ID so it can be put back if the re-login does not succeed.
            Dim ID = USER_INFO.USER_ID
            Dim ChildWin As New frm_로그인
            ChildWin.RELOGIN = True
            ChildWin.ShowDialog()
            ' After the dialog closes, LOGIN_YES = 0 means the re-login failed. The earlier ID is
            ' restored and passed to USER_COINFIRM on the same dialog instance.
            If USER_INFO.LOGIN_YES = 0 Then
                USER_INFO.USER_ID = ID
                ChildWin.USER_COINFIRM(USER_INFO.USER_ID)
            End If
      End If

      ' Reached both by error jumps and by the normal end of every branch. Err.Number tells the
      ' two apart.
      err_:
      ' Turns the drawing timer back on after a generation run, whether that run succeeded or
      ' failed.
      If 자동도면중지 Then TimerAutoDWG.Enabled = 1
      ' On a normal run Err.Number is 0 and no message appears. Otherwise the number and
      ' description are shown and the handler returns without retrying.
      If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                                     "[에러내용]:[" & Err.Description & "]")


   End Sub

   ''' <summary>
   ''' Hands every menu item without sub-items, at any depth of the main menu, to Main_Menu_Excute.
   ''' </summary>
   Private Sub Main_Menu_Join(ByVal Items As ToolStripItemCollection)
      ' Walks the collection depth-first. Items that are not ToolStripMenuItem, such as
      ' separators, match neither test and are skipped.
      For Each Item As ToolStripItem In Items
         ' An item with sub-items is only a container and gets no handler of its own; its children
         ' are wired instead. An item whose sub-items are added later would therefore get no
         ' handler.
         If TypeOf Item Is ToolStripMenuItem AndAlso CType(Item, ToolStripMenuItem).DropDownItems.Count > 0 Then
            Main_Menu_Join(CType(Item, ToolStripMenuItem).DropDownItems)
         ElseIf TypeOf Item Is ToolStripMenuItem Then
            ' AddHandler does not check for an existing subscription. Calling this twice on the
            ' same menu makes every click run Main_Menu_Excute twice, opening two windows.
            AddHandler Item.Click, AddressOf Main_Menu_Excute
         End If
      Next
   End Sub

   Private Sub Main_Menu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ' Runs once when the form loads. Menu items added after this point are not wired.
      Main_Menu_Join(MenuStrip1.Items)
   End Sub

   ''' <summary>
   ''' Asks for a login; 1 when the user is logged in afterwards, else 0.
   ''' </summary>
   Private Function USER_LOGIN_CHECK() As Integer
      ' Modal, so the check below only runs once the login dialog has closed.
      Dim ChildWin As New frm_로그인
      ChildWin.ShowDialog()
      ' Any non-zero LOGIN_YES gives 1 and 0 gives 0. The project branch then leaves the handler
      ' when the result is 0.
      Return If(USER_INFO.LOGIN_YES, 1, 0)
   End Function

   ''' <summary>
   ''' Shows the project window, made anew once it has been closed.
   ''' </summary>
   Private Sub frmMainProject_show()
      ' Closing a modeless form disposes it, so the old instance cannot be shown again. A new one
      ' replaces it in the field.
      If frmMainProject.IsDisposed Then frmMainProject = New frm_MainProject
      frmMainProject.Show()
      ' Activate brings an already open window to the front, where Show alone would leave it
      ' behind others.
      frmMainProject.Activate()
   End Sub


End Class
End Namespace
