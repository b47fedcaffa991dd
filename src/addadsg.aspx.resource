').focus();
           }, 0);

           // Bring the selected security group into view, once the list box is on the page.
                                                                                                                                                                       
           if (document.getElementById('') == null) {
               return;
           }

           // The client script of this page, in brief:
           // - pageLoad() runs once the document has loaded. It puts the focus in the Security
           //   Group Name box, brings the selected security group of the list into view and
           //   keeps the AD domain combo box in ADDomainListBox for later.
           // - searchButtonClicked() runs before a search posts back: it asks for a Security
           //   Group Name first.
           // - viewSecurityGroupMembership() runs before the membership postback: it asks for
           //   a security group to be selected in the list first.
           // - startProcessing() runs as a save posts back: it shows that the save is running
           //   until the next page arrives.
                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                             
           var listBox1 = $find("");
           if (listBox1Selected == 'True' && selectedItem1 != null) selectedItem1.scrollIntoView();
       }

       var ADDomainListBox = null;

       function searchButtonClicked() {
           if (document.getElementById('SecurityGroupName').value == '') {
               alert('Please enter a Security Group Name.');
               return false;
           }
           return true;
       }

       function viewSecurityGroupMembership() {
           if ($find('SecurityGroupListBox').get_selectedItem() == null) {
               alert('Please select a Security Group.');
               return false;
           }
           return true;
       }

       function startProcessing() {
           document.body.style.cursor = 'wait';
       }
                            
   </script>
        <div class="pageViewContainer">
                                                                                                                                                                                                                                                                                                 
            <table style="width: 100%;">
                        <tr>
                            <td style="height: 30px; width: 150px;">
                            </td>
                        </tr>
                                                                                                                  
                        <tr>
                            <td style="height: 30px; width: 150px;"></td>
                        </tr>
            </table>
                                                                                                                                                                                                                                                                                                       
            <table style="width: 100%;">
                <tr><td>
                <div style="float: left;">Search Results&nbsp;