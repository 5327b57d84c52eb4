<?xml version="1.0" encoding="utf-8"?>
<ns1:LodgeReportRequest xmlns:CEPC="DCLG-CEPC" xmlns:CS="DCLG-CEPC/CommonStructures" xmlns:ns1="http://www.est.org.uk/DECAR/lodgement" xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance" xsi:noNamespaceSchemaLocation="">
  <ns1:MessageIdentifier>
    <CS:Timestamp>2025-01-10T09:00:00.0000000+00:00</CS:Timestamp>
  </ns1:MessageIdentifier>
  <ns1:Report>
    <CEPC:Report-Header>
      <CEPC:Issue-Date>2025-01-10</CEPC:Issue-Date>
      <CEPC:Valid-Until>2026-01-09</CEPC:Valid-Until>
      <CEPC:Report-Type>1</CEPC:Report-Type>
      <CEPC:Inspection-Date>2025-01-10</CEPC:Inspection-Date>
      <CEPC:Registration-Date>2025-01-10</CEPC:Registration-Date>
      <CEPC:Status />
      <CEPC:Language-Code>1</CEPC:Language-Code>
      <CEPC:Energy-Assessor>
        <CEPC:Certificate-Number>TEST123456</CEPC:Certificate-Number>
        <CEPC:Name>A Assessor</CEPC:Name>
        <CEPC:Accreditation-Scheme-Name>Test Scheme</CEPC:Accreditation-Scheme-Name>
        <CEPC:Trading-Address>2 Low Road, Swindon</CEPC:Trading-Address>
        <CEPC:Company-Name>Assess Ltd</CEPC:Company-Name>
        <CEPC:Status />
      </CEPC:Energy-Assessor>
      <CEPC:Property-Details>
        <CEPC:Location-Description />
        <CEPC:UPRN>000012345678</CEPC:UPRN>
        <CEPC:Property-Address>
          <CEPC:Address-Line-1>1 High Street</CEPC:Address-Line-1>
          <CEPC:Address-Line-2 />
          <CEPC:Address-Line-3 />
          <CEPC:Address-Line-4 />
          <CEPC:Post-Town>Swindon</CEPC:Post-Town>
          <CEPC:Postcode>SW1 1AA</CEPC:Postcode>
        </CEPC:Property-Address>
        <CEPC:Occupier>Occupier Ltd</CEPC:Occupier>
      </CEPC:Property-Details>
      <CEPC:Calculation-Details>
        <CEPC:Methodology>ORCalc</CEPC:Methodology>
        <CEPC:Calculation-Tool>TORRAVIO, ORCalc, v1.0.0</CEPC:Calculation-Tool>
      </CEPC:Calculation-Details>
    </CEPC:Report-Header>
    <CEPC:OR-Operational-Rating>
      <CEPC:OR-Assessment-Start-Date>2024-01-01</CEPC:OR-Assessment-Start-Date>
      <CEPC:OR-Assessment-End-Date>2025-01-01</CEPC:OR-Assessment-End-Date>
      <CEPC:Building-Category />
      <CEPC:OR-Building-Data>
        <CEPC:Internal-Environment>Heating and Natural Ventilation</CEPC:Internal-Environment>
      </CEPC:OR-Building-Data>
      <CEPC:OR-Benchmark-Data>
        <CEPC:Main-Benchmark>General office</CEPC:Main-Benchmark>
        <CEPC:Benchmarks>
          <CEPC:Benchmark>
            <CEPC:Name>Open plan office</CEPC:Name>
            <CEPC:Benchmark-ID>1</CEPC:Benchmark-ID>
            <CEPC:Area-Metric>Gross internal area</CEPC:Area-Metric>
            <CEPC:Floor-Area>1000</CEPC:Floor-Area>
            <CEPC:Special-Uses-Area>0</CEPC:Special-Uses-Area>
            <CEPC:TUFA>1000</CEPC:TUFA>
            <CEPC:Benchmark>General office</CEPC:Benchmark>
          </CEPC:Benchmark>
        </CEPC:Benchmarks>
      </CEPC:OR-Benchmark-Data>
      <CEPC:OR-Energy-Consumption>
        <CEPC:Electricity>
          <CEPC:Consumption>120000</CEPC:Consumption>
          <CEPC:Start-Date>2024-01-01</CEPC:Start-Date>
          <CEPC:End-Date>2025-01-01</CEPC:End-Date>
          <CEPC:Estimate>0</CEPC:Estimate>
        </CEPC:Electricity>
        <CEPC:Gas>
          <CEPC:Consumption>150000</CEPC:Consumption>
          <CEPC:Start-Date>2024-01-01</CEPC:Start-Date>
          <CEPC:End-Date>2025-01-01</CEPC:End-Date>
          <CEPC:Estimate>0</CEPC:Estimate>
        </CEPC:Gas>
      </CEPC:OR-Energy-Consumption>
      <CEPC:OR-Usable-Floor-Area />
      <CEPC:OR-Previous-Data />
    </CEPC:OR-Operational-Rating>
    <CEPC:Display-Certificate>
      <CEPC:DEC-Status>0</CEPC:DEC-Status>
      <CEPC:Reason-Type>1</CEPC:Reason-Type>
      <CEPC:DEC-Related-Party-Disclosure>1</CEPC:DEC-Related-Party-Disclosure>
      <CEPC:This-Assessment>
        <CEPC:Nominated-Date>2025-01-01</CEPC:Nominated-Date>
        <CEPC:Energy-Rating>0</CEPC:Energy-Rating>
        <CEPC:Electricity-CO2>0</CEPC:Electricity-CO2>
        <CEPC:Heating-CO2>0</CEPC:Heating-CO2>
      </CEPC:This-Assessment>
      <CEPC:Technical-Information>
        <CEPC:Main-Heating-Fuel>Natural Gas</CEPC:Main-Heating-Fuel>
        <CEPC:Building-Environment>Heating and Natural Ventilation</CEPC:Building-Environment>
        <CEPC:Floor-Area>1000</CEPC:Floor-Area>
        <CEPC:Separately-Metered-Electric-Heating>0</CEPC:Separately-Metered-Electric-Heating>
      </CEPC:Technical-Information>
    </CEPC:Display-Certificate>
  </ns1:Report>
  <ns1:Report>
    <CEPC:Report-Header>
      <CEPC:Issue-Date>2025-01-10</CEPC:Issue-Date>
      <CEPC:Valid-Until>2032-01-09</CEPC:Valid-Until>
      <CEPC:Report-Type>2</CEPC:Report-Type>
      <CEPC:Inspection-Date>2025-01-10</CEPC:Inspection-Date>
      <CEPC:Registration-Date>2025-01-10</CEPC:Registration-Date>
      <CEPC:Status />
      <CEPC:Language-Code>1</CEPC:Language-Code>
      <CEPC:Energy-Assessor>
        <CEPC:Certificate-Number>TEST123456</CEPC:Certificate-Number>
        <CEPC:Name>A Assessor</CEPC:Name>
        <CEPC:Accreditation-Scheme-Name>Test Scheme</CEPC:Accreditation-Scheme-Name>
        <CEPC:Trading-Address>2 Low Road, Swindon</CEPC:Trading-Address>
        <CEPC:Company-Name>Assess Ltd</CEPC:Company-Name>
        <CEPC:Status />
      </CEPC:Energy-Assessor>
      <CEPC:Property-Details>
        <CEPC:Location-Description />
        <CEPC:UPRN>000012345678</CEPC:UPRN>
        <CEPC:Property-Address>
          <CEPC:Address-Line-1>1 High Street</CEPC:Address-Line-1>
          <CEPC:Address-Line-2 />
          <CEPC:Address-Line-3 />
          <CEPC:Address-Line-4 />
          <CEPC:Post-Town>Swindon</CEPC:Post-Town>
          <CEPC:Postcode>SW1 1AA</CEPC:Postcode>
        </CEPC:Property-Address>
        <CEPC:Occupier>Occupier Ltd</CEPC:Occupier>
      </CEPC:Property-Details>
      <CEPC:Calculation-Details>
        <CEPC:Methodology>ORCalc</CEPC:Methodology>
        <CEPC:Calculation-Tool>TORRAVIO, ORCalc, v1.0.0</CEPC:Calculation-Tool>
        <CEPC:Inspection-Type />
      </CEPC:Calculation-Details>
    </CEPC:Report-Header>
    <CEPC:AR-Questions />
    <CEPC:Advisory-Report>
      <CEPC:AR-Recommendations>
        <CEPC:Short-Payback>
          <CEPC:Recommendation-Code>REC-1</CEPC:Recommendation-Code>
          <CEPC:Recommendation>Fit heating timers</CEPC:Recommendation>
          <CEPC:CO2-Impact>HIGH</CEPC:CO2-Impact>
        </CEPC:Short-Payback>
        <CEPC:Medium-Payback>
          <CEPC:Recommendation-Code>REC-2</CEPC:Recommendation-Code>
          <CEPC:Recommendation>Insulate the roof</CEPC:Recommendation>
          <CEPC:CO2-Impact>MEDIUM</CEPC:CO2-Impact>
        </CEPC:Medium-Payback>
      </CEPC:AR-Recommendations>
      <CEPC:Technical-Information>
        <CEPC:Main-Heating-Fuel>Natural Gas</CEPC:Main-Heating-Fuel>
        <CEPC:Building-Environment>Heating and Natural Ventilation</CEPC:Building-Environment>
        <CEPC:Floor-Area>1000</CEPC:Floor-Area>
      </CEPC:Technical-Information>
      <CEPC:Site-Services>
        <CEPC:Service-1>
          <CEPC:Description>Not used</CEPC:Description>
          <CEPC:Quantity>0</CEPC:Quantity>
        </CEPC:Service-1>
        <CEPC:Service-2>
          <CEPC:Description>Not used</CEPC:Description>
          <CEPC:Quantity>0</CEPC:Quantity>
        </CEPC:Service-2>
        <CEPC:Service-3>
          <CEPC:Description>Not used</CEPC:Description>
          <CEPC:Quantity>0</CEPC:Quantity>
        </CEPC:Service-3>
      </CEPC:Site-Services>
    </CEPC:Advisory-Report>
  </ns1:Report>
</ns1:LodgeReportRequest>