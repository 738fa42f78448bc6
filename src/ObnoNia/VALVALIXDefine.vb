Namespace VALVALIXDefine
Public Structure 베지어스플라인정보
End Structure
End Namespace
