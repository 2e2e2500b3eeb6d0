<table class="details">
<tr><td>Test $TESTINDEX$: $TESTCASE$</td><td>URI: $URI$</td></tr>
<tr><td>Evaluation rules ($CRITERIACOUNT$): $EVALRULES$</td><td></td></tr>
$EVALCRITERIA$
</table>
