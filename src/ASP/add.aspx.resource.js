");
        var inputs = upload.get_element().getElementsByTagName("input");
        for (var i = 0; i < inputs.length; i++) {
            if (inputs[i].type == "file" && inputs[i].value != "") {
                e.IsValid = true;
            }
        }
    }
                                                                                                                                                                               
    function fileSelected(sender, args) {
        var upload = $find("");
        var accountType = document.getElementById("AccountType");
        if (accountType.value == "" && upload.get_element().contains(args)) {
            var fileName = args.value.split(/[\\\/]/).pop();
            accountType.value = fileName.replace(/\.[^.]*$/, "");
        }
    }
</script>
                                                                                                                                                                                                               