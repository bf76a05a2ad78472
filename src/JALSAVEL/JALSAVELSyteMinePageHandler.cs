/*
 * An HTTP handler that builds HTML fragments from template files and flavor records loaded through
 * a NORDEVIKEntities context, choosing its output from the request parameters. With no query
 * string it renders every flavor flagged for the page, ordered by OrderCode, as carousel slides of
 * up to four product cards. With "D" it fills a details template for one flavor Guid, and with "i"
 * it renders the flavors linked to a given main flavor as slides. Each branch reads templates from
 * htmlTemplates under the mapped current path, fills {token} placeholders by string replacement,
 * writes the text and ends the response.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web;
using System.IO;
using System.Xml.Serialization;
using NORDEVIK;
namespace JALSAVEL
{
    public class JALSAVELSyteMinePageHandler : IHttpHandler
    {
        /// <summary>
        /// Returned by IsReusable; while false, ASP.NET does not keep this instance for later
        /// requests.
        /// </summary>
        private bool m_IsReusable = false;
        public void ProcessRequest(HttpContext context)
        {
            string Result_string = "";
            using (var Source = new NORDEVIKEntities())
            {
                // A bare request with no query parameters produces the full carousel of
                // page-visible flavors.
                if (context.Request.QueryString.Count == 0)
                {
                    string page = System.IO.File.ReadAllText(context.Server.MapPath("") + "\\htmlTemplates\\CaruselItem.html");
                    string pageProdT = System.IO.File.ReadAllText(context.Server.MapPath("") + "\\htmlTemplates\\ProductItem.html");
                    string Items = "", ProductItem = "", active = "active";
                    var listEFM = (from x in Source.JALSAVEL_Flavors
                                   where x.ShowInPage == true
                                   orderby x.OrderCode
                                   select x).ToList();
                    // With no visible flavors nothing is written, so the client gets an empty
                    // response.
                    if (listEFM.Count == 0) return;
                    // Slide count is the ceiling of items divided by four; for 10 flavors 10 / 4.0
                    // = 2.5, truncated to 2, and the fractional remainder raises it to 3.
                    double count = listEFM.Count / 4.0;
                    int in_line = (int)count;
                    if (count % 1 > 0)
                    {
                        in_line = (int)count + 1;
                    }

                    int itemIndex = 0;
                    // Cards per slide stay at 4 until the last slide; with 10 flavors the slides
                    // hold 4, 4 and then 10 - 8 = 2.
                    int lenght = 4;


                    for (int i = 0; i < in_line; i++)
                    {
                        // Each slide starts from a fresh copy of the carousel template, and only
                        // the first one receives "active" because the marker is cleared after its
                        // first use.
                        Items = page;
                        Items = Items.Replace("{active}", active);
                        active = "";
                        if (itemIndex + 4 > listEFM.Count)
                        {
                            lenght = listEFM.Count - itemIndex;
                        }

                        for (int j = 0; j < lenght; j++)
                        {

                            // A new card template is appended and Replace runs over the whole
                            // accumulated string; earlier cards are unaffected only because their
                            // tokens were already consumed, unless a substituted value itself
                            // contains a token.
                            ProductItem += pageProdT;
                            ProductItem = ProductItem.Replace("{DetailsLink}", "details.php?P=" + listEFM[itemIndex].ID);
                            ProductItem = ProductItem.Replace("{ImageLink}", "http://images.example/img/" + listEFM[itemIndex].ImageFileName);
                            ProductItem = ProductItem.Replace("{Prise}", listEFM[itemIndex].Prise.ToString());
                            ProductItem = ProductItem.Replace("{oldPrise}", listEFM[itemIndex].OldPrise.ToString());
                            ProductItem = ProductItem.Replace("{ID}", listEFM[itemIndex].ID.ToString());
                            ProductItem = ProductItem.Replace("{Name}", listEFM[itemIndex].FlavorName);
                            if (listEFM[itemIndex].Size != null)
                            {
                                // Size is shown divided by 1000 with a litre suffix; a null Size
                                // removes the placeholder entirely.
                                ProductItem = ProductItem.Replace("{Size}",
                                    " <p class=\"btn-details\">  <i class=\"fa fa-list\"></i><a  class=\"hidden-sm\">Ведерко:" +
                                    (listEFM[itemIndex].Size / 1000).ToString() + "л </a> </p>  ");
                            }
                            else
                            {
                                ProductItem = ProductItem.Replace("{Size}", "");
                            }

                            itemIndex++;
                        }
                        Items = Items.Replace("{Items}", ProductItem);
                        // Clearing the accumulator keeps the cards of one slide from repeating in
                        // the next.
                        ProductItem = "";
                        Result_string += Items;
                    }


                    context.Response.Write(Result_string);
                    // Response.End ends the request here, and the surrounding using block still
                    // disposes the context as execution leaves it.
                    context.Response.End();
                    Source.Dispose();
                 
                }
                else if (context.Request["D"] != null)
                {
                    string page = System.IO.File.ReadAllText(context.Server.MapPath("") + "\\htmlTemplates\\DetailsInfo.html");
                    // Guid.Parse throws FormatException for a value that is not a valid Guid, so a
                    // malformed "D" fails the request.
                    Guid ProductID = Guid.Parse(context.Request["D"]);
                    // Include loads the composition rows in the same query so they can be read
                    // after filtering by ID.
                    var listEFM = Source.JALSAVEL_Flavors.Include("JALSAVEL_Composition").Where(x => x.ID == ProductID).ToList();
                    if (listEFM.Count == 0) return;
                    string composition = "";
                    // Only the first composition's Value is shown; a flavor without compositions
                    // gets an empty string.
                    if (listEFM[0].JALSAVEL_Composition.Count > 0)
                    {
                        composition = listEFM[0].JALSAVEL_Composition.First().Value;              
                    }


                    page = page.Replace("{Compos}", composition);
                    page = page.Replace("{ImageLink}", "http://images.example/img/" + listEFM[0].ImageFileName);
                    page = page.Replace("{Desc}", listEFM[0].Description);
                    page = page.Replace("{OldPrise}", listEFM[0].OldPrise.ToString());
                    page = page.Replace("{Prise}", listEFM[0].Prise.ToString());
                    page = page.Replace("{Name}", listEFM[0].FlavorName);
                    page = page.Replace("{ID}", listEFM[0].ID.ToString());
                    if (listEFM[0].Size != null)
                    {
                        page = page.Replace("{Size}",
                            "<p class=\"btn-details\">  <i class=\"fa fa-list\"></i><a  class=\"hidden-sm\">Ведерко:" +
                            (listEFM[0].Size / 1000).ToString() + "л </a> </p>  ");
                    }
                    else
                    {
                        page = page.Replace("{Size}", "");
                    }
                    context.Response.Write(page);
                    context.Response.End();
                    Source.Dispose();
                   
                }
                else if (context.Request["i"] != null)
                {
                    // This branch reuses the carousel slide template but fills cards from
                    // ProductItemDesc.html.
                    string page = System.IO.File.ReadAllText(context.Server.MapPath("") + "\\htmlTemplates\\CaruselItem.html");
                    string pageProdT = System.IO.File.ReadAllText(context.Server.MapPath("") + "\\htmlTemplates\\ProductItemDesc.html");
                    string Items = "", ProductItem = "", active = "active";
                    Guid RefFlavor = Guid.Parse(context.Request["i"]);
                    // Rows whose reftoMainFl equals the requested Guid link the main flavor to its
                    // related flavors through reftoSomeFlavor.
                    var listEFM_SProd = Source.JALSAVEL_SomeProduscts.Include("JALSAVEL_Flavors").Where(x => x.reftoMainFl == RefFlavor).ToList();
                                
                    List<JALSAVEL_Flavors> Flavors=new List<JALSAVEL_Flavors>();
                    // All flavors are loaded into memory and each link is resolved against that
                    // list, so Flavors stays index-aligned with listEFM_SProd; First throws
                    // InvalidOperationException if a referenced flavor does not exist.
                    var FlavorsList = Source.JALSAVEL_Flavors.ToList();
                    foreach(var i in listEFM_SProd)
                    {
                        Flavors.Add(FlavorsList.Where(x=>x.ID==i.reftoSomeFlavor).First());
                    }
                    // The emptiness check runs after the lookup loop, which simply does nothing
                    // for zero links.
                    if (listEFM_SProd.Count == 0)return;
          
                    // The same ceiling-of-four split as the main carousel; for example 5 related
                    // flavors give 2 slides of 4 and 1.
                    double count = listEFM_SProd.Count / 4.0;
                    int in_line = (int)count;
                    if (count % 1 > 0)
                    {
                        in_line = (int)count + 1;
                    }

                    int itemIndex = 0;
                    int lenght = 4;


                    for (int i = 0; i < in_line; i++)
                    {
                        Items = page;
                        Items = Items.Replace("{active}", active);
                        active = "";
                        if (itemIndex + 4 > listEFM_SProd.Count)
                        {
                            lenght = listEFM_SProd.Count - itemIndex;
                        }

                        for (int j = 0; j < lenght; j++) {

                            ProductItem += pageProdT;
                            // Cards read from Flavors rather than the link rows, relying on the
                            // index alignment built above.
                            ProductItem = ProductItem.Replace("{DetailsLink}", "details.php?P=" + Flavors[itemIndex].ID);
                            ProductItem = ProductItem.Replace("{ImageLink}", "http://images.example/img/" + Flavors[itemIndex].ImageFileName);
                            ProductItem = ProductItem.Replace("{Prise}", Flavors[itemIndex].Prise.ToString());
                            ProductItem = ProductItem.Replace("{oldPrise}", Flavors[itemIndex].OldPrise.ToString());
                            ProductItem = ProductItem.Replace("{ID}", Flavors[itemIndex].ID.ToString());
                            ProductItem = ProductItem.Replace("{Name}", Flavors[itemIndex].FlavorName);
                            if (Flavors[itemIndex].Size != null)
                            {
                                ProductItem = ProductItem.Replace("{Size}",
                                    "<p class=\"btn-details\">  <i class=\"fa fa-list\"></i><a  class=\"hidden-sm\">Ведерко: " + (Flavors[itemIndex].Size / 1000).ToString() + "л </a> </p>  ");
                            }
                            else
                            {
                                ProductItem = ProductItem.Replace("{Size}","");
                            } 
                            
                            itemIndex++;

                        }
                        Items = Items.Replace("{Items}", ProductItem);
                        ProductItem = "";
                        Result_string += Items;
                    }


                    context.Response.Write(Result_string);
                    context.Response.End();
                    Source.Dispose();
                    
                }
                else
                {
                    // A request with parameters other than "D" or "i" gets no output.
                    Source.Dispose();
                   
                }
            }
        }
       

        /// <summary>
        /// ASP.NET reads only the getter through IHttpHandler; the setter can change reuse only
        /// before ASP.NET reads it.
        /// </summary>
        public bool IsReusable
        {
            get { return m_IsReusable; }
            set { m_IsReusable = value; }
        }
    }
}
