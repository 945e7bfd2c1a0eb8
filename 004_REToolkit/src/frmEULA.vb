''' <summary>
''' Fills the form's txtEULA control with a fixed end-user license agreement when the form loads. A
''' single Load handler builds the text in the order the statements appear: the first statement
''' replaces whatever the control holds, and each later one appends a heading or a paragraph to the
''' control's Text. Paragraphs are separated by pairs of vbCr characters, and numbered headings put
''' a tab after their number. The handler uses only string literals and constants, so the result
''' never depends on outside input or state.
''' </summary>
Public Class frmEULA

    ''' <summary>
    ''' Runs on the form's Load event, before the form is first shown, so the agreement is already
    ''' in place when it appears. The handler ignores sender and e and reads no state, so every load
    ''' produces the same text. The order of the statements below is the order of the paragraphs on
    ''' screen.
    ''' </summary>
    Private Sub frmEULA_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Plain assignment, not +=, so any text the control held beforehand is discarded and the
        ' whole agreement is rebuilt from here. Every following statement must run after this one:
        ' moved above it, its paragraph would be overwritten. The title and the emphasis line
        ' share one line, separated only by the trailing space inside the first literal.
        txtEULA.Text = "END-USER LICENSE AGREEMENT FOR CONTOSO SYSTEMS LIMITED SOFTWARE " & _
            "IMPORTANT—READ CAREFULLY" & vbCr & vbCr
        ' Each += reads the control's current Text, concatenates the new piece and writes the
        ' whole result back, so the string grows with every statement. The trailing vbCr & vbCr
        ' ends the paragraph and leaves one empty line before the next, the pattern most blocks
        ' below follow.
        txtEULA.Text += "This End-User License Agreement ('EULA') is a legal agreement between " & _
            "you (either an individual or a single entity) and Contoso Systems Ltd ('Contoso Systems') " & _
            "for the Contoso Systems software that accompanies this " & _
            "EULA." & vbCr & vbCr
        ' Double spaces after some sentences sit inside the literals and are shown exactly as
        ' typed. The code never trims or normalises whitespace anywhere in the handler.
        txtEULA.Text += "YOU AGREE TO BE BOUND BY THE TERMS OF THIS EULA BY INSTALLING, " & _
            "COPYING, OR USING THE SOFTWARE.  IF YOU DO NOT AGREE, DO NOT INSTALL, COPY, OR USE THE SOFTWARE; YOU MAY RETURN IT TO YOUR PLACE OF PURCHASE FOR A FULL REFUND, IF APPLICABLE." & vbCr & vbCr
        ' Numbered headings share one layout: the number as its own literal, then vbTab, then the
        ' title and body. With "1." the control receives those two characters and a tab character
        ' before the heading, so the heading starts at a tab position rather than after a fixed
        ' count of spaces.
        txtEULA.Text += "1." & vbTab & "GRANT OF LICENSE.  Contoso Systems grants you " & _
            "the following rights provided that you comply with all terms and conditions of this EULA:" & vbCr & vbCr
        ' Subsections reuse the heading layout with a dotted number such as "1.1". The number is
        ' only text, so nothing checks that subsections stay in sequence or match their parent
        ' heading.
        txtEULA.Text += "1.1" & vbTab & "Installation and use.  You may install and use a copy " & _
            "of the Software on one personal computer or other device; and" & _
            vbCr & vbCr
        ' This block cites Section 1.1 by number inside its literal. References between sections
        ' are plain text, so renumbering or reordering statements does not update them, and any
        ' change to a heading number needs a search through the other literals. The last piece
        ' before vbCr & vbCr ends without a period, and the code adds none.
        txtEULA.Text += "1.2" & vbTab & "Alternative Rights for Storage/Network Use.  As an " & _
            "alternative to Section 1.1, you may install a copy of the " & _
            "Software on a network storage device, such as a server computer, and allow " & _
            "one access device, such as a personal computer, to access and use that licensed copy of the Software over a private network.  " & _
            "You must obtain a license to the Software for each additional " & _
            "device that accesses and uses the Software installed on the network storage device" & _
            vbCr & vbCr
        ' Continuation lines ending in & _ join literals into one expression. Concatenation
        ' inserts nothing between the pieces, so each piece must carry its own leading or trailing
        ' space. Here "documentation " keeps the space that separates it from "that accompanies".
        txtEULA.Text += "1.3" & vbTab & "License Grant for Documentation.  The documentation " & _
            "that accompanies the Software is licensed for internal, " & _
            "non-commercial reference purposes only." & vbCr & vbCr
        ' A heading with no body of its own: just the number, tab and title, then the usual pair
        ' of vbCr. Its subsection 2.1 therefore starts after an empty line, like any other
        ' paragraph.
        txtEULA.Text += "2." & vbTab & "DESCRIPTION OF OTHER RIGHTS AND LIMITATIONS" & vbCr & vbCr
        ' The term introduced in parentheses is only literal text. The control receives plain
        ' characters, so nothing marks emphasis beyond the uppercase typed into the literals.
        txtEULA.Text += "2.1" & vbTab & "Report-Writing Runtime Software Limitations.  The " & _
            "Software may contain report-writing runtime software " & _
            "(Runtime Software).  Other than use with the Software, you may " & _
            "not use the Runtime Software with any other software application nor " & _
            "use the Runtime Software as part of any process or system that is " & _
            "used to automatically deliver, share or distribute documents or other " & _
            "work created using the Runtime Software." & vbCr & vbCr
        ' Several pieces here begin or end with a space, including one that starts with a lone
        ' space before a sentence. Where both neighbouring pieces supply a space, the joined text
        ' shows two; where neither does, the words run together. Spacing in the displayed
        ' agreement comes only from these literals.
        txtEULA.Text += "3." & vbTab & "RESERVATION OF RIGHTS AND OWNERSHIP.  Contoso Systems reserves " & _
            "all rights not expressly granted to you in this EULA.  The " & _
            "Software is protected by copyright and other intellectual " & _
            "property laws and treaties. " & _
            "Contoso Systems or its suppliers own the title, copyright, and other " & _
            "intellectual property rights in the Software. " & _
            " The Software is licensed, " & _
            "not sold.  This EULA does not grant you any rights to " & _
            "trademarks or service marks of Contoso Systems." & vbCr & vbCr
        ' Same single-statement layout: number, vbTab, uppercase title, body, then vbCr & vbCr.
        ' The title and body form one paragraph, separated only by the two spaces inside the
        ' literal, not by a line break.
        txtEULA.Text += "4." & vbTab & "LIMITATIONS ON REVERSE ENGINEERING, DECOMPILATION, AND " & _
            "DISASSEMBLY.  You may not reverse engineer, decompile, or disassemble the Software, " & _
            "except and only to the extent that such activity is " & _
            "expressly permitted by applicable law notwithstanding this limitation." & vbCr & vbCr
        ' Each statement appends to whatever the earlier ones produced, and there is no index or
        ' counter elsewhere. Removing a section therefore means deleting only its statement,
        ' though the later section numbers stay as typed.
        txtEULA.Text += "5." & vbTab & "NO RENTAL/COMMERCIAL HOSTING. You may not rent, " & _
            "lease, lend or provide commercial hosting services with the " & _
            "Software." & vbCr & vbCr
        ' One continuation line here is indented differently from its neighbours. Indentation of
        ' continuation lines has no effect on the string; only the contents of the quotes matter.
        ' The paragraph's last literal has no closing period before vbCr & vbCr.
        txtEULA.Text += "6." & vbTab & "CONSENT TO USE OF DATA.  You agree that Contoso Systems and " & _
            "its affiliates may collect and use technical information " & _
            "gathered as part of the product support services provided to you, " & _
        "if any, related to the Software. " & _
            " Contoso Systems may " & _
            "use this information solely to improve our products or to provide customized " & _
            "services or technologies to you and will not disclose this " & _
            "information in a form that personally identifies you" & vbCr & vbCr
        ' At this point Text already holds the title, the preamble and sections 1 to 6, and this
        ' statement adds section 7 after them.
        txtEULA.Text += "7." & vbTab & "ADDITIONAL SOFTWARE/SERVICES.  This EULA applies to updates, " & _
            "supplements, add-on components, or Internet-based services " & _
            "components, of the Software that Contoso Systems may provide to you " & _
            "or make available to you after the date you obtain your " & _
            "initial copy of the Software, unless they are accompanied by " & _
            "separate terms.  Contoso Systems reserves the right to discontinue Internet-based " & _
            "services provided to you or made available to you through " & _
            "the use of the Software." & vbCr & vbCr
        ' Section 8 follows directly after section 7 because the statements run in order. The
        ' handler has no conditions anywhere, so every section is always shown.
        txtEULA.Text += "8." & vbTab & "UPGRADES. To use Software identified as an upgrade, " & _
            "you must first be licensed for the software identified by Contoso Systems " & _
            "as eligible for the upgrade. After installing the upgrade, you may no longer " & _
            "use the original software that formed the basis for your upgrade eligibility, " & _
            "except as part of the upgraded software." & vbCr & vbCr
        ' Country names and regulation titles are ordinary literal text. Nothing in the handler
        ' depends on the machine's culture settings, so the same English text appears everywhere.
        txtEULA.Text += "9." & vbTab & "EXPORT RESTRICTIONS.  You acknowledge that the Software " & _
            "is subject to U.S. export jurisdiction.  You agree to comply " & _
            "with all applicable international and national laws that apply " & _
            "to the Software, including the U.S. Export Administration Regulations, " & _
            "as well as end-user, end-use, and destination restrictions issued " & _
            "by U.S. and other governments" & vbCr & vbCr
        ' Even single-sentence sections end with vbCr & vbCr, which keeps the empty line between
        ' sections uniform throughout the box.
        txtEULA.Text += "10." & vbTab & "SEPARATION OF COMPONENTS.  The Software is licensed as " & _
            "a single product. Its component parts may not be separated " & _
            "for use on more than one device." & vbCr & vbCr
        ' The sub-topics inside this section, internal transfer and transfer to a third party, are
        ' not split into their own paragraphs. They run on within one statement, separated only by
        ' spaces inside the literals, so the control shows them as one block.
        txtEULA.Text += "11." & vbTab & "SOFTWARE TRANSFER.  Internal.  You may transfer your " & _
            "copy of the Software to a different device.  After the transfer, you must " & _
            "completely remove the Software from the former device.  " & _
            "Transfer to Third Party.  If you are the person who " & _
            "initially licensed the Software, you may make a one-time permanent transfer " & _
            "of this EULA, " & _
            " Software and Certificate of " & _
            "Authenticity (if applicable) to another end user, provided that you do " & _
            "not retain any copies of the Software.  This transfer must include all of the Software (including all component parts, " & _
            "the media and printed materials, any upgrades, this EULA, and, if applicable, the " & _
            "Certificate of Authenticity).  The transfer may not be an indirect transfer, " & _
            "such as a consignment.  Prior to the transfer, the end user receiving " & _
            "the Software must agree to all the EULA terms." & vbCr & vbCr
        ' From this statement on, continuation lines are not indented past the start of the
        ' statement. The language ignores that indentation, so the string is built exactly as in
        ' the earlier blocks.
        txtEULA.Text += "12." & vbTab & "TERMINATION.  Without prejudice to any other rights, Contoso Systems may " & _
        "terminate this EULA if you fail to comply with the terms and conditions " & _
        "of this EULA. In such event, you must destroy all copies of the Software " & _
        "and all of its component parts." & vbCr & vbCr

        ' Unlike the other numbered headings, this one separates number and title with a space
        ' inside the literal rather than vbTab, and it ends with a single vbCr. The single break
        ' puts the body on the next line with no empty line between heading and text, a layout
        ' section 14 also uses.
        txtEULA.Text += "13. LIMITED WARRANTY FOR SOFTWARE ACQUIRED IN THE US AND CANADA." & vbCr

        ' The longest single statement: one paragraph assembled from many literals joined by & _,
        ' ending in the usual vbCr & vbCr. Its cross-reference to a section number is literal
        ' text, not tied to the heading numbers built elsewhere. Sentence spacing depends only on
        ' the spaces placed at the ends of the pieces.
        txtEULA.Text += "Contoso Systems warrants that the Software will perform substantially in accordance with the accompanying " & _
        "materials for a period of ninety (90) days from the date of receipt. " & _
        "If an implied warranty or condition is created by your state/jurisdiction and federal or " & _
        "state/provincial law prohibits disclaimer of it, you also have an implied warranty or " & _
        "condition, BUT ONLY AS TO DEFECTS DISCOVERED DURING THE PERIOD OF THIS LIMITED WARRANTY (NINETY DAYS). " & _
        "AS TO ANY DEFECTS DISCOVERED AFTER THE NINETY DAY PERIOD, THERE IS NO WARRANTY OR CONDITION OF ANY KIND.  " & _
        "Some states/jurisdictions do not allow limitations on how long an implied warranty or " & _
        "condition lasts, so the above limitation may not apply to you." & _
        "Any supplements or updates to the Software, including without limitation, any (if any) service packs or hot fixes " & _
        "provided to you after the expiration of the ninety day Limited Warranty period are not covered by any warranty " & _
        "or condition, express, implied or statutory." & _
        "LIMITATION ON REMEDIES; NO CONSEQUENTIAL OR OTHER DAMAGES. Your exclusive remedy for any breach of this Limited " & _
        "Warranty is as set forth below.  Except for any refund elected by Contoso Systems, YOU ARE NOT " & _
        "ENTITLED TO ANY DAMAGES, INCLUDING BUT NOT LIMITED TO " & _
        "CONSEQUENTIAL DAMAGES, if the Software does not meet Contoso Systems's Limited Warranty, and, " & _
        "to the maximum extent allowed by applicable law, even if any remedy fails of its essential " & _
        "purpose.  The terms of Section 18 ('Exclusion of Incidental, Consequential and Certain " & _
        "Other Damages') are also incorporated into this Limited Warranty. Some states/jurisdictions " & _
        "do not allow the exclusion or limitation of incidental or consequential damages, so the above limitation or " & _
        "exclusion may not apply to you.  This Limited " & _
        "Warranty gives you specific legal rights.  You may have other rights which vary " & _
        "from state/jurisdiction to state/jurisdiction. YOUR EXCLUSIVE REMEDY.  Contoso Systems and its suppliers' entire " & _
        "liability and your exclusive remedy for any breach of this Limited Warranty or for any other " & _
        "breach of this EULA or for any other liability relating to the Software shall be, " & _
        "at Contoso Systems option from time to time exercised subject to applicable law, (a) " & _
        "return of the amount paid (if any) for the Software, or (b) " & _
        "repair or replacement of the Software, " & _
        "that does not meet this Limited Warranty and that is returned " & _
        "to Contoso Systems with a copy of your receipt. You will receive the remedy elected by Contoso Systems without " & _
        "charge, except that you are responsible for any expenses you may incur (e.g. cost of shipping " & _
        "the Software to Contoso Systems).  This Limited Warranty is void if failure of the Software has resulted from accident, " & _
        "abuse, misapplication, abnormal use or a virus. Any replacement Software will be warranted for the remainder of " & _
        "the original warranty period or thirty (30) days, whichever is longer, and Contoso Systems will " & _
        "use commercially reasonable efforts to provide your remedy within a commercially reasonable time of your compliance " & _
        "with Contoso Systems warranty remedy procedures. Outside the United States or Canada, neither these remedies nor any product support services " & _
        "offered by Contoso Systems are available without proof of purchase from an authorized international source.  " & _
        "To exercise your remedy, contact:  info@contoso.example." & vbCr & vbCr

        ' This heading keeps the vbTab after its number but, like section 13, ends with a single
        ' vbCr, so its body follows on the very next line.
        txtEULA.Text += "14." & vbTab & "DISCLAIMER OF WARRANTIES." & vbCr

        ' Body for the heading above, appended as a separate statement. The two statements
        ' together form the section, so moving one without the other separates the heading from
        ' its text.
        txtEULA.Text += "The Limited Warranty that appears above is the only express warranty " & _
        "made to you and is provided in lieu of any other express warranties " & _
        "or similar obligations (if any) created by any advertising, documentation, packaging, or other " & _
        "communications.  Except for the Limited Warranty and to the maximum " & _
        "extent permitted by applicable law, Contoso Systems and its suppliers provide the Software " & _
        "and support services (if any) AS IS AND WITH ALL FAULTS, and hereby disclaim " & _
        "all other warranties and conditions, whether express, implied or " & _
        "statutory, including, but not limited to, any (if any) implied warranties, duties " & _
        "or conditions of merchantability, of fitness for a particular purpose, of " & _
        "reliability or availability, of accuracy or completeness of responses, of " & _
        "results, of workmanlike effort, of lack of viruses, and of lack of negligence, " & _
        "all with regard to the Software, and the provision of or failure to provide " & _
        "support or other services, information, software, and related content " & _
        "through the Software or otherwise arising out of the use of the Software. " & _
        " ALSO, THERE IS NO WARRANTY " & _
        "OR CONDITION OF TITLE, QUIET ENJOYMENT, QUIET POSSESSION, CORRESPONDENCE " & _
        "TO DESCRIPTION OR NON-INFRINGEMENT WITH REGARD TO THE SOFTWARE." & vbCr & vbCr

        ' Uppercase appears exactly as typed; nothing converts case. The statement is split into
        ' many short literals that are joined in order with no added separators. The breaks
        ' between pieces therefore have no effect on the displayed words, apart from the spaces
        ' the pieces contain.
        txtEULA.Text += "15." & vbTab & "EXCLUSION OF INCIDENTAL, CONSEQUENTIAL AND CERTAIN OTHER " & _
        "DAMAGES.  TO THE MAXIMUM EXTENT PERMITTED BY APPLICABLE LAW, " & _
        "IN NO EVENT SHALL CONTOSO SYSTEMS OR ITS " & _
        "SUPPLIERS BE LIABLE FOR " & _
        "ANY SPECIAL, INCIDENTAL, " & _
        "PUNITIVE, INDIRECT, OR " & _
        "CONSEQUENTIAL DAMAGES WHATSOEVER (INCLUDING, BUT " & _
        "NOT LIMITED " & _
        "TO, DAMAGES FOR LOSS OF PROFITS OR " & _
        "CONFIDENTIAL OR " & _
        "OTHER INFORMATION, FOR BUSINESS INTERRUPTION, " & _
        "FOR PERSONAL INJURY, FOR LOSS " & _
        "OF PRIVACY, FOR FAILURE TO MEET ANY DUTY INCLUDING " & _
        "OF GOOD FAITH OR OF REASONABLE CARE, " & _
        "FOR " & _
        "NEGLIGENCE, AND FOR ANY OTHER PECUNIARY OR " & _
        "OTHER " & _
        "LOSS WHATSOEVER) ARISING OUT OF OR IN ANY WAY " & _
        "RELATED " & _
        "TO THE USE OF OR INABILITY TO USE THE " & _
        "SOFTWARE, " & _
        "THE PROVISION OF OR FAILURE TO PROVIDE " & _
        "SUPPORT " & _
        "OR OTHER SERVICES, INFORMATON, SOFTWARE, AND " & _
        "RELATED " & _
        "CONTENT THROUGH THE SOFTWARE OR OTHERWISE " & _
        "ARISING " & _
        "OUT OF THE USE OF THE SOFTWARE, OR OTHERWISE " & _
        "UNDER OR " & _
        "IN CONNECTION WITH ANY PROVISION OF THIS EULA, EVEN " & _
        "" & _
        "IN THE EVENT OF THE FAULT, TORT (INCLUDING NEGLIGENCE), " & _
        "MISREPRESENTATION, STRICT LIABILITY, BREACH OF CONTRACT OR " & _
        "BREACH OF WARRANTY OF CONTOSO SYSTEMS OR ANY SUPPLIER, AND EVEN IF " & _
        "CONTOSO SYSTEMS OR ANY SUPPLIER HAS BEEN ADVISED OF THE " & _
        "POSSIBILITY OF SUCH DAMAGES." & vbCr & vbCr

        ' The amount cap and the list of section numbers are text only; nothing in this form is
        ' computed from them. The cited section numbers are typed literals and are not checked
        ' against the headings built above.
        txtEULA.Text += "16." & vbTab & "LIMITATION OF LIABILITY AND REMEDIES. " & _
        "Notwithstanding any damages " & _
        "that you " & _
        "might incur for any reason whatsoever (including, " & _
        "without " & _
        "limitation, all damages referenced herein and " & _
        "all direct " & _
        "or general damages in contract or anything " & _
        "else), the " & _
        "entire liability of Contoso Systems " & _
        "and any of " & _
        "its suppliers under any provision of this EULA and your " & _
        "exclusive remedy hereunder (except for any remedy " & _
        "of repair " & _
        "or replacement elected by Contoso Systems with respect to any " & _
        "breach of the Limited Warranty) shall be " & _
        "limited to " & _
        "the greater of the actual damages you incur in reasonable reliance on the " & _
        "Software up to the amount actually paid by you " & _
        "for the " & _
        "Software or US$5.00.  The foregoing limitations, " & _
        "exclusions " & _
        "and disclaimers (including Sections 16, 17 and " & _
        "18) shall " & _
        "apply to the maximum extent permitted by applicable " & _
        "law, " & _
        "even if any remedy fails its essential purpose." & vbCr & vbCr

        ' Built like the others from short literals, with the regulation citations passed through
        ' unchanged. The last piece ends in a space before vbCr & vbCr, so that space stays at the
        ' end of the paragraph's last line.
        txtEULA.Text += "17." & vbTab & "U.S. GOVERNMENT LICENSE RIGHTS. " & _
        "All Software provided to the U.S. " & _
        "Government pursuant to solicitations issued on or after December 1, 1995 " & _
        "is provided with the commercial license rights and " & _
        "restrictions " & _
        "described elsewhere herein.  All Software provided " & _
        "to the U.S. " & _
        "Government pursuant to solicitations issued prior " & _
        "to December " & _
        "1, 1995 is provided with 'Restricted Rights' " & _
        "as provided " & _
        "for in FAR, 48 CFR 52.227-14 (JUNE 1987) " & _
        "or DFAR, " & _
        "48 CFR 252.227-7013 (OCT 1988), as applicable. " & vbCr & vbCr

        ' Like every block, this one depends only on literals. Changing the jurisdictions means
        ' editing these strings; no configuration or resource lookup is involved.
        txtEULA.Text += "18." & vbTab & "APPLICABLE LAW.  If you acquired this Software in the United " & _
        "States, this EULA is governed by the laws of the State of " & _
        "Washington.  If you acquired this Software in Canada, unless expressly " & _
        "prohibited by local law, this EULA is governed by the laws in force in the Province " & _
        "of Ontario, Canada; and, in respect of any dispute which may " & _
        "arise hereunder, you consent to the jurisdiction of the federal and provincial courts " & _
        "sitting in Toronto, Ontario. If you acquired this Software in the European Union, " & _
        "Iceland, Norway, or Switzerland, then local law applies.  " & _
        "If you acquired this Software in any other country, then local law may apply." & vbCr & vbCr

        ' Last numbered section. After this statement, Text holds the title, the preamble and
        ' headings 1 to 19 in statement order, each followed by an empty line.
        txtEULA.Text += "19." & vbTab & "ENTIRE AGREEMENT; SEVERABILITY.  " & _
        "This EULA (including any addendum or amendment to this " & _
        "EULA which is included with the Software) is the entire agreement between " & _
        "you and Contoso Systems relating to the Software and the support services " & _
        "(if any) and they supersede all " & _
        "prior or contemporaneous " & _
        "oral or written communications, proposals and representations with respect to " & _
        "the Software or any other subject matter covered by this EULA. " & _
        " To the extent the terms of any Contoso Systems " & _
        "policies or programs for support services conflict with the terms of this EULA, " & _
        "the terms of this EULA shall control.  If any provision of " & _
        "this EULA is held to be void, invalid, unenforceable or illegal, " & _
        "the other provisions shall continue in full force and " & _
        "effect." & vbCr & vbCr

        ' Final, unnumbered block: it has no number or tab prefix and, unlike the numbered
        ' sections, ends without vbCr, so the text stops right after its last sentence. Anything
        ' appended after this statement would continue on the same line unless it first adds its
        ' own break. The sub-headings inside it (guarantee, exclusions, liability, consumer
        ' rights) run together within one paragraph, marked only by the dashes and spaces typed
        ' into the literals.
        txtEULA.Text += "The following CONTOSO SYSTEMS GUARANTEE applies to you if you acquired this Software in any other country:  " & _
        " Statutory rights not affected - The following guarantee is not restricted to any territory and does not affect any statutory rights that you may have from your reseller or from " & _
        "Contoso Systems if you acquired the Software directly from Contoso Systems.  " & _
        " If you acquired the Software or any support services in Australia, New Zealand or Malaysia, " & _
        "please see the 'Consumer rights' section below." & _
        " The guarantee - The Software is designed and offered as a general-purpose software, not for any user's particular purpose.  You accept that no Software is error free and you are strongly advised to back-up your files regularly.  " & _
        "Provided that you have a valid license, " & _
        "Contoso Systems guarantees that a) for a period of 90 days from the date of receipt of your license to use the Software " & _
        "or the shortest period permitted by applicable law it will perform substantially in " & _
        "accordance with the written materials that accompany the Software; and b) any support " & _
        "services provided by Contoso Systems shall be substantially as described in applicable written materials provided to you by Contoso Systems and Contoso Systems support engineers will use reasonable efforts, " & _
        "care and skill to solve any problem issues. " & _
        " In the event that the Software fails to comply with this guarantee, Contoso Systems will either (a) repair or replace the Software or (b) return the price you paid.  This guarantee is void if failure of the Software results from accident, " & _
        "abuse or misapplication.  " & _
        "Any replacement Software will be guaranteed for the remainder of the original guarantee period or 30 days, whichever period is longer.  " & _
        "You agree that the above guarantee is your sole guarantee in relation to the Software and any support services. " & _
        "Exclusion of All Other Terms - To the maximum extent permitted by applicable law and " & _
        "subject to the guarantee above, Contoso Systems disclaims all warranties, conditions and other " & _
        "terms, either express or implied (whether by statute, common law, collaterally or otherwise) including but not limited to " & _
        "implied warranties of satisfactory quality and fitness for particular purpose with respect to the Software and the written materials that accompany the Software.  " & _
        "Any implied warranties that cannot be excluded are limited to 90 days or to the shortest period permitted by applicable law, whichever is greater." & _
        " Limitation of Liability - To the maximum extent permitted by applicable law and except as provided in the Contoso Systems Guarantee, Contoso Systems and its " & _
        "suppliers shall not be liable for any damages whatsoever (including without limitation, damages for " & _
        "loss of business profits, business interruption, loss of business information or other pecuniary " & _
        "loss) arising out of the use or inability to use the Software, even if Contoso Systems has been " & _
        "advised of the possibility of such damages.  In any case Contoso Systems's entire liability under " & _
        "any provision of this Agreement shall be limited to the amount actually paid by you " & _
        "for the Software.  These limitations do not apply to any liabilities that cannot be excluded or limited by applicable laws. " & _
        "Consumer rights - Consumers in Australia, New Zealand or Malaysia may have the benefit of certain rights and " & _
        "remedies by reason of the Trade Practices Act and similar state and territory laws in Australia, the Consumer " & _
        "Guarantees Act in New Zealand and the Consumer Protection Act in Malaysia in respect of which liability cannot " & _
        "lawfully be modified or excluded.  " & _
        "If you acquired the Software in New Zealand for the purposes of a business, you confirm that the Consumer " & _
        "Guarantees Act does not apply.  If you acquired the Software in Australia and if Contoso Systems breaches a " & _
        "condition or warranty implied under any law which cannot lawfully be modified or excluded by this agreement then, " & _
        "to the extent permitted by law, Contoso Systems's liability is limited, at Contoso Systems's option, to: " & _
        "(i) in the case of the Software: a) repairing or replacing the Software; or b) the cost of such repair or " & _
        "replacement; and (ii) in the case of support services: a) re-supply of the services; or b) the cost of having " & _
        "the services supplied again.Should you have any questions concerning this EULA, or if you desire to contact Contoso Systems for any reason, " & _
        "please visit Contoso Systems on the World Wide Web at http://www.contoso.example."
    End Sub

End Class
