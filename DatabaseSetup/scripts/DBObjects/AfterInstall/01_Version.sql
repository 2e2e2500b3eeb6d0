EXEC FMK.SpSetVersion 1, 0, 0, 0, 1
