' Shared godown commands, one instance each for add, delete and save-as.
Partial Public Module Commands
  Public ReadOnly AddGodown As IGodownCommand = New AddGodownCommand()
  Public ReadOnly DeleteGodown As IGodownCommand = New DeleteGodownCommand()
  Public ReadOnly SaveAsGodown As IGodownCommand = New SaveAsGodownCommand()
End Module
