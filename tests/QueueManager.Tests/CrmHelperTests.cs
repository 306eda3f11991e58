/*
 * Checks CrmHelper's text helpers against fixed inputs: splitting a sender into first and last
 * name, taking parts out of an e-mail address, and turning HTML into plain text. The helper wraps
 * a FileOrganizationService loaded from example-organization.xml beside the test assembly, with no
 * credentials. The service is never disposed here, so the file is not written back.
 */
using System;
using System.IO;
using Microsoft.Crm.Sdk.Samples;
using QueueManager.Helper;
using QueueManager.Helper.vo;
using Xunit;

namespace QueueManager.Tests
{
    public class CrmHelperTests
    {
        /// <summary>
        /// xUnit builds a new instance of the class for each test case, so every case reads the
        /// organization file afresh.
        /// </summary>
        private readonly CrmHelper _helper = new CrmHelper(new FileOrganizationService(
            Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "example-organization.xml"), null));

        /// <summary>
        /// A display name before the address wins. Of three words, only the first two are used, and
        /// one word leaves the last name null. A bare address is split at its dot and capitalized,
        /// and a single local part such as info becomes the last name.
        /// </summary>
        [Theory]
        [InlineData("\"John Smith\" <john.smith@acme.com>", "John", "Smith")]
        [InlineData("John Ronald Tolkien <jrr@acme.com>", "John", "Ronald")]
        [InlineData("Madonna <m@acme.com>", "Madonna", null)]
        [InlineData("peter.parker@acme.com", "Peter", "Parker")]
        [InlineData("<peter.parker@acme.com>", "Peter", "Parker")]
        [InlineData("info@acme.com", "", "Info")]
        public void ResolveNamesTakesTheDisplayNameBeforeTheAddress(string name, string firstName, string lastName)
        {
            NameStruct names = _helper.ResolveNames(name);

            Assert.Equal(firstName, names.FirstName);
            Assert.Equal(lastName, names.LastName);
        }

        [Theory]
        [InlineData("john.smith@acme.co.uk", PartType.Fullname, "John Smith")]
        [InlineData("JOHN@acme.com", PartType.Fullname, "John")]
        [InlineData(".john@acme.com", PartType.FirstName, "")]
        [InlineData("john.smith@acme.com", PartType.LastName, "Smith")]
        [InlineData("john.smith@acme.co.uk", PartType.CompanyName, "Acme")]
        [InlineData("john.smith@acme.co.uk", PartType.Url, "http://www.acme.co.uk")]
        [InlineData("no address", PartType.Url, "")]
        public void GetPartFromEMailSplitsTheAddress(string address, PartType part, string expected)
        {
            Assert.Equal(expected, _helper.GetPartFromEMail(address, part));
        }

        /// <summary>
        /// Head, script and style are dropped with their content. Block breaks become \r, table
        /// cells become \t, and entities such as &amp;nbsp;, in any case, are decoded.
        /// </summary>
        [Theory]
        [InlineData("<html><head><title>t</title></head>\n<style>p {color:red}</style><script>alert(1)</script>" +
                    "<body><p>Hello &amp; welcome,</p><table><tr><td>a</td><td>b</td></tr></table>line<br>next &lt;x&gt; &copy;</body></html>",
                    " \rHello welcome,\r\ta\tbline\rnext <x> (c)")]
        [InlineData("<style>p {}</style>Dear John,<script>x()</script> the printer<style>td {}</style> works.<script>y()</script>",
                    "Dear John, the printer works.")]
        [InlineData("Dear&nbsp;John,<br>the&nbsp;printer&NBSP;works.", "Dear John,\rthe printer works.")]
        public void CleanHtmlDropsHeadScriptStyleAndTagsAndKeepsTheLines(string html, string text)
        {
            Assert.Equal(text, _helper.CleanHtml(html));
        }
    }
}
