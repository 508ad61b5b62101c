This marker stands for the search popup compiled into bin/App.dll (see bin/NSBloodTransfusionSearch.compiled).
