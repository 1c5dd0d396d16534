/*
 * Carries one terminal exchange's outcome: code, message, reference number and card number.
 */
using Intek.PcPosLibrary;
using System.Net.Sockets;

namespace SolteVo
{
   public  class ResultPos
    {
       public string RefNo;
       public int Code;
       public string buyerCardNo;
       public string Mass;
    }
}
