/* Stand-in for the Windows print spooler winspool.Drv, the members that RawPrinterHelper and the
   Vip.Printer stand-in call: each printer is a file in the output folder (saida.h) and a RAW job
   appends its bytes to it. A handle that was never opened is refused with FALSE. */
#include "saida.h"

#define MAX_IMPRESSORAS 64
static FILE *impressoras[MAX_IMPRESSORAS + 1];

static FILE *impressora(long h)
{
    return h > 0 && h <= MAX_IMPRESSORAS ? impressoras[h] : NULL;
}

int OpenPrinterA(const char *nome, long *h, void *padrao)
{
    (void)padrao;
    for (long i = 1; nome && *nome && i <= MAX_IMPRESSORAS; i++)
        if (!impressoras[i]) {
            impressoras[i] = abrir_saida(nome);
            *h = impressoras[i] ? i : 0;
            return impressoras[i] != NULL;
        }
    *h = 0;
    return 0;
}

int StartDocPrinterA(long h, int nivel, void *documento)
{
    (void)nivel; (void)documento;
    return impressora(h) ? (int)h : 0;
}

int StartPagePrinter(long h) { return impressora(h) != NULL; }
int EndPagePrinter(long h) { return impressora(h) != NULL; }

int EndDocPrinter(long h)
{
    return impressora(h) && fflush(impressora(h)) == 0;
}

int WritePrinter(long h, const void *dados, int quantidade, int *escritos)
{
    *escritos = 0;
    if (!impressora(h))
        return 0;
    *escritos = (int)fwrite(dados, 1, quantidade, impressora(h));
    return *escritos == quantidade;
}

int ClosePrinter(long h)
{
    if (!impressora(h))
        return 0;
    fclose(impressoras[h]);
    impressoras[h] = NULL;
    return 1;
}
