<tr><td>Context: $DATA$</td><td>Rule: $FUNCTION$</td><td>Result: $RESULT$</td><td title="$VIEWTOOLTIP$">$VIEWICON$</td></tr>
